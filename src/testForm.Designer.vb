<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class testForm
	Inherits MicroFour.StrataFrame.UI.Windows.Forms.StandardForm

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ListPopulationSettings1 As MicroFour.StrataFrame.UI.ListPopulationSettings = New MicroFour.StrataFrame.UI.ListPopulationSettings()
        Me.GradientFormHeader1 = New MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader(Me.components)
        Me.CustomersBO1 = New CollisionTest.CustomersBO(Me.components)
        Me.cboCity = New MicroFour.StrataFrame.UI.Windows.Forms.ComboBox()
        Me.Label1 = New MicroFour.StrataFrame.UI.Windows.Forms.Label()
        Me.TabOrderController1 = New MicroFour.StrataFrame.UI.Windows.Forms.TabOrderController()
        Me.Textbox1 = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox()
        Me.Label2 = New MicroFour.StrataFrame.UI.Windows.Forms.Label()
        Me.Label3 = New MicroFour.StrataFrame.UI.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'GradientFormHeader1
        '
        Me.GradientFormHeader1.DetailText = "A simple form to test AutoComplete functionality on a combo box"
        Me.GradientFormHeader1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GradientFormHeader1.Location = New System.Drawing.Point(0, 0)
        Me.GradientFormHeader1.Name = "GradientFormHeader1"
        Me.GradientFormHeader1.ParentContainer = Me
        Me.GradientFormHeader1.PropertyToLocalize = "Title"
        Me.GradientFormHeader1.Size = New System.Drawing.Size(361, 60)
        Me.GradientFormHeader1.TabIndex = 0
        Me.TabOrderController1.SetTabOrder(Me.GradientFormHeader1, -1)
        Me.GradientFormHeader1.Title = "AutoComplete Test Form"
        '
        'CustomersBO1
        '
        Me.CustomersBO1.ChildAutoFilterOption = MicroFour.StrataFrame.Business.AutoChildFilterOptions.UseParentValue
        Me.CustomersBO1.ParentContainer = Me
        Me.CustomersBO1.RowVersionOrTimestampColumn = "cust_Version"
        Me.CustomersBO1.SynchronizingObject = Me
        Me.CustomersBO1.UpdateConcurrencyType = MicroFour.StrataFrame.Data.ConcurrencyTypeOptions.RowVersionImplicit
        '
        'cboCity
        '
        Me.cboCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCity.BindingField = "cust_City"
        Me.cboCity.BusinessObject = Me.CustomersBO1
        Me.cboCity.BusinessObjectEvaluated = True
        Me.cboCity.IgnoreManageReadOnlyState = True
        Me.cboCity.Location = New System.Drawing.Point(41, 75)
        Me.cboCity.Name = "cboCity"
        Me.cboCity.ParentContainer = Me
        ListPopulationSettings1.BusinessObjectType = "CollisionTest.CustomersBO"
        ListPopulationSettings1.DisplayFieldNames.AddRange(New String() {"cust_City"})
        ListPopulationSettings1.DropDownFormatString = "{0}"
        ListPopulationSettings1.FormatString = "{0}"
        ListPopulationSettings1.MethodToExecute = "FillAll;"
        ListPopulationSettings1.ValueMember = "cust_City"
        Me.cboCity.PopulationDataSourceSettings = ListPopulationSettings1
        Me.cboCity.PopulationType = MicroFour.StrataFrame.UI.ListPopulationType.LinkedBusinessObject
        Me.cboCity.Size = New System.Drawing.Size(121, 21)
        Me.cboCity.TabIndex = 5
        Me.TabOrderController1.SetTabOrder(Me.cboCity, 1.1)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.IgnoreManageReadOnlyState = True
        Me.Label1.Location = New System.Drawing.Point(11, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.ParentContainer = Me
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 4
        Me.TabOrderController1.SetTabOrder(Me.Label1, -1)
        Me.Label1.Text = "City"
        '
        'Textbox1
        '
        Me.Textbox1.BindingEditable = True
        Me.Textbox1.BusinessObject = Me.CustomersBO1
        Me.Textbox1.BusinessObjectEvaluated = True
        Me.Textbox1.Location = New System.Drawing.Point(41, 111)
        Me.Textbox1.Name = "Textbox1"
        Me.Textbox1.Size = New System.Drawing.Size(121, 20)
        Me.Textbox1.TabIndex = 6
        Me.TabOrderController1.SetTabOrder(Me.Textbox1, 1.2)
        '
        'Label2
        '
        Me.Label2.IgnoreManageReadOnlyState = True
        Me.Label2.Location = New System.Drawing.Point(12, 148)
        Me.Label2.Name = "Label2"
        Me.Label2.ParentContainer = Me
        Me.Label2.Size = New System.Drawing.Size(337, 75)
        Me.Label2.TabIndex = 7
        Me.TabOrderController1.SetTabOrder(Me.Label2, -1)
        Me.Label2.Text = "Pat, select a city from the combobox and then try to tab to next textbox." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Using the TabOrder on TabO" & _
            "rderController it won't work, if you set those to -1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then it will work."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.IgnoreManageReadOnlyState = True
        Me.Label3.Location = New System.Drawing.Point(12, 114)
        Me.Label3.Name = "Label3"
        Me.Label3.ParentContainer = Me
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 8
        Me.TabOrderController1.SetTabOrder(Me.Label3, -1)
        Me.Label3.Text = "Test"
        '
        'testForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(361, 232)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Textbox1)
        Me.Controls.Add(Me.cboCity)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GradientFormHeader1)
        Me.FocusControlOnAdd = Me.cboCity
        Me.FocusControlOnEdit = Me.cboCity
        Me.Name = "testForm"
        Me.PrimaryBusinessObject = Me.CustomersBO1
        Me.Text = "Collision Test"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GradientFormHeader1 As MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader
    Friend WithEvents CustomersBO1 As CollisionTest.CustomersBO
    Friend WithEvents cboCity As MicroFour.StrataFrame.UI.Windows.Forms.ComboBox
    Friend WithEvents Label1 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Textbox1 As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents TabOrderController1 As MicroFour.StrataFrame.UI.Windows.Forms.TabOrderController
    Friend WithEvents Label2 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label3 As MicroFour.StrataFrame.UI.Windows.Forms.Label
End Class
