''' <summary>
''' Sets the database for business objects, then runs testForm until it closes.
''' </summary>
Module Program

    Sub Main()
        MicroFour.StrataFrame.Data.DataLayer.ConnectionString = "Data Source=Customers.db"
        Application.Run(New testForm())
    End Sub

End Module
