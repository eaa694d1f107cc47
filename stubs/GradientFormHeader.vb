' Stand-in for the framework's form header: a gradient with the title in bold over the detail text.
Imports System.Drawing.Drawing2D

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    ''' <summary>
    ''' Paints a steel-blue-to-white gradient with the bold title over the detail text, redrawn on
    ''' resize and not selectable.
    ''' </summary>
    Public Class GradientFormHeader
        Inherits Control

        Public Property Title As String
        Public Property DetailText As String
        Public Property ParentContainer As ContainerControl
        Public Property PropertyToLocalize As String

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            Me.SetStyle(ControlStyles.Selectable, False)
            Me.SetStyle(ControlStyles.ResizeRedraw, True)
            Me.TabStop = False
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Using brush As New LinearGradientBrush(Me.ClientRectangle, Color.SteelBlue, Color.White, LinearGradientMode.Horizontal),
                  titleFont As New Font(Me.Font, FontStyle.Bold)
                e.Graphics.FillRectangle(brush, Me.ClientRectangle)
                e.Graphics.DrawString(Me.Title, titleFont, Brushes.Black, 10, 10)
                e.Graphics.DrawString(Me.DetailText, Me.Font, Brushes.Black, 10, 32)
            End Using
        End Sub

    End Class

End Namespace
