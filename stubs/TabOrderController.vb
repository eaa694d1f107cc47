' Stand-in for the framework's tab-order controller: the controls given an order of 0 or more are
' tabbed through in ascending order of it; -1 leaves a control out.
Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class TabOrderController

        Private ReadOnly orders As New Dictionary(Of Control, Double)

        Public Sub SetTabOrder(ByVal control As Control, ByVal order As Double)
            If order < 0 Then Return
            Me.orders(control) = order
            Dim tabIndex As Integer = 0
            For Each pair As KeyValuePair(Of Control, Double) In Me.orders.OrderBy(Function(p) p.Value)
                pair.Key.TabIndex = tabIndex
                tabIndex += 1
            Next
        End Sub

    End Class

End Namespace
