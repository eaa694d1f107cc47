' Stand-in for the framework's form, label, text box and list settings: the Windows Forms ones with the
' properties the designer sets.
Imports MicroFour.StrataFrame.Business

Namespace MicroFour.StrataFrame.UI

    Public Enum ListPopulationType
        LinkedBusinessObject
    End Enum

    Public Class ListPopulationSettings
        ''' <summary>The full name of the business object type that fills the list.</summary>
        Public Property BusinessObjectType As String
        Public ReadOnly Property DisplayFieldNames As New List(Of String)
        Public Property DropDownFormatString As String
        Public Property FormatString As String
        ''' <summary>The name of the fill method, before the ';'.</summary>
        Public Property MethodToExecute As String
        Public Property ValueMember As String
    End Class

End Namespace

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class StandardForm
        Inherits System.Windows.Forms.Form

        Public Property PrimaryBusinessObject As BusinessLayer
        Public Property FocusControlOnAdd As Control
        Public Property FocusControlOnEdit As Control
    End Class

    Public Class Label
        Inherits System.Windows.Forms.Label

        Public Property IgnoreManageReadOnlyState As Boolean
        Public Property ParentContainer As ContainerControl
    End Class

    Public Class Textbox
        Inherits System.Windows.Forms.TextBox

        Public Property BindingEditable As Boolean
        Public Property BusinessObject As BusinessLayer
        Public Property BusinessObjectEvaluated As Boolean
    End Class

End Namespace
