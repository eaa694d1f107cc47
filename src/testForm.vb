' When the form loads, it fills CustomersBO1 with customers whose cust_pk is below 11, then
' focuses cboCity.
Imports MicroFour.StrataFrame.Business

Public Class testForm
    
    Private Sub testForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        CustomersBO1.FillDataTable("Select * From Customers Where cust_pk < 11")
        cboCity.Focus()
    End Sub
End Class
