' Stand-in for the framework's combo box: it lists the rows of the business object that its
' population settings name, and binds its text to a field of another business object's current row.
Imports MicroFour.StrataFrame.Business

Namespace MicroFour.StrataFrame.UI.Windows.Forms

    Public Class ComboBox
        Inherits System.Windows.Forms.ComboBox

        Public Property BindingField As String
        Public WithEvents BusinessObject As BusinessLayer
        Public Property BusinessObjectEvaluated As Boolean
        Public Property IgnoreManageReadOnlyState As Boolean
        Public Property ParentContainer As ContainerControl
        Public Property PopulationDataSourceSettings As ListPopulationSettings
        Public Property PopulationType As ListPopulationType

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' LinkedBusinessObject: a new business object of the named type, filled by the named method.
            Dim settings As ListPopulationSettings = Me.PopulationDataSourceSettings
            Dim source As BusinessLayer = Activator.CreateInstance(AppDomain.CurrentDomain.GetAssemblies() _
                .Select(Function(a) a.GetType(settings.BusinessObjectType)).First(Function(t) t IsNot Nothing))
            CallByName(source, settings.MethodToExecute.Split(";"c)(0), CallType.Method)
            Me.DisplayMember = "Key"
            Me.ValueMember = "Value"
            Me.DataSource = (From row As DataRow In source.CurrentDataTable.Rows
                             Select New KeyValuePair(Of String, Object)(
                                 String.Format(settings.FormatString, settings.DisplayFieldNames.Select(Function(f) row(f)).ToArray()),
                                 row(settings.ValueMember))).ToList()
        End Sub

        Private Sub ShowBoundField(ByVal sender As Object, ByVal e As EventArgs) Handles BusinessObject.Filled
            Me.Text = CStr(Me.BusinessObject(Me.BindingField))
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            MyBase.OnLeave(e)
            ' A chosen item gives its value, typed text stands as it is.
            Me.BusinessObject(Me.BindingField) = If(Me.SelectedIndex >= 0 AndAlso Me.GetItemText(Me.SelectedItem) = Me.Text, Me.SelectedValue, Me.Text)
        End Sub

    End Class

End Namespace
