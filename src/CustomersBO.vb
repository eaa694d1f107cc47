Imports MicroFour.StrataFrame.Business

''' <summary>The business object of the Customers table.</summary>
Public Class CustomersBO
    Inherits BusinessLayer

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    ''' <summary>Fills the business object with all customers.</summary>
    Public Sub FillAll()
        Me.FillDataTable("Select * From Customers")
    End Sub

End Class
