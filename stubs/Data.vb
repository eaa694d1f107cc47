' Stand-in for the framework's data layer: the one place that says which database the business objects use.
Namespace MicroFour.StrataFrame.Data

    Public Enum ConcurrencyTypeOptions
        RowVersionImplicit
    End Enum

    Public NotInheritable Class DataLayer

        ''' <summary>The SQLite connection string, such as "Data Source=Customers.db".</summary>
        Public Shared Property ConnectionString As String

    End Class

End Namespace
