' Stand-in for the framework's business object: it runs SQL on the database that DataLayer names
' and holds the rows as its current data; the first row is the current one.
Imports MicroFour.StrataFrame.Data
Imports Microsoft.Data.Sqlite

Namespace MicroFour.StrataFrame.Business

    Public Enum AutoChildFilterOptions
        UseParentValue
    End Enum

    Public Class BusinessLayer
        Inherits Component

        Public Property ChildAutoFilterOption As AutoChildFilterOptions
        Public Property ParentContainer As ContainerControl
        Public Property RowVersionOrTimestampColumn As String
        Public Property SynchronizingObject As ISynchronizeInvoke
        Public Property UpdateConcurrencyType As ConcurrencyTypeOptions
        Public Property CurrentDataTable As New DataTable()

        ''' <summary>Raised when FillDataTable has replaced the current data.</summary>
        Public Event Filled As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>A field of the current row.</summary>
        Default Public Property Item(ByVal fieldName As String) As Object
            Get
                Return Me.CurrentDataTable.Rows(0)(fieldName)
            End Get
            Set(ByVal value As Object)
                Me.CurrentDataTable.Rows(0)(fieldName) = value
            End Set
        End Property

        Public Sub FillDataTable(ByVal sql As String)
            Dim table As New DataTable()
            Using connection As New SqliteConnection(DataLayer.ConnectionString), command As New SqliteCommand(sql, connection)
                connection.Open()
                Using reader As SqliteDataReader = command.ExecuteReader()
                    table.Load(reader)
                End Using
            End Using
            Me.CurrentDataTable = table
            RaiseEvent Filled(Me, EventArgs.Empty)
        End Sub

    End Class

End Namespace
