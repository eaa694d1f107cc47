Imports CollisionTest
Imports MicroFour.StrataFrame.Data
Imports Microsoft.Data.Sqlite

' The jobs of testForm, on a database of twelve customers in cities City1 .. City12.
Public Class TestFormTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random temporary file, so each test builds and later deletes its own
    ''' database.
    ''' </summary>
    Private ReadOnly databasePath As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly form As testForm

    ''' <summary>
    ''' The table must be filled before the form is built, because the combo box fills its list when
    ''' its control is created.
    ''' </summary>
    Public Sub New()
        Using connection As New SqliteConnection("Data Source=" & Me.databasePath)
            connection.Open()
            ' cust_Version has a default, so the inserts need to give only the key and the city.
            Using command As New SqliteCommand("CREATE TABLE Customers (cust_pk INTEGER PRIMARY KEY, cust_City TEXT, cust_Version INTEGER NOT NULL DEFAULT 0)", connection)
                command.ExecuteNonQuery()
            End Using
            For pk As Integer = 1 To 12
                Using command As New SqliteCommand("INSERT INTO Customers (cust_pk, cust_City) VALUES ($pk, $city)", connection)
                    command.Parameters.AddWithValue("$pk", pk)
                    command.Parameters.AddWithValue("$city", "City" & pk)
                    command.ExecuteNonQuery()
                End Using
            Next
        End Using
        SqliteConnection.ClearAllPools()
        ' This must be set before the form is built, since FillDataTable reads it on each call.
        DataLayer.ConnectionString = "Data Source=" & Me.databasePath
        Me.form = New testForm()
        ' Showing the form creates the controls, and DoEvents runs the pending messages before any
        ' test asserts.
        Me.form.Show()
        Application.DoEvents()
    End Sub

    Private ReadOnly Property CityBox As ComboBox
        Get
            ' The Controls indexer searches only the form's direct children, so cboCity must sit
            ' on the form itself.
            Return Me.form.Controls("cboCity")
        End Get
    End Property

    Private ReadOnly Property CurrentDataTable As DataTable
        Get
            Return Me.form.PrimaryBusinessObject.CurrentDataTable
        End Get
    End Property

    <Fact>
    Public Sub LoadHoldsTheCustomersBelowEleven()
        ' Both sides go through CLng, so the key compares as Long whatever type the loaded column
        ' has.
        Assert.Equal(Enumerable.Range(1, 10).Select(Function(pk) CLng(pk)),
                     Me.CurrentDataTable.Rows.Cast(Of DataRow)().Select(Function(row) CLng(row("cust_pk"))))
    End Sub

    <Fact>
    Public Sub CityBoxListsEveryCustomersCity()
        ' Items are key/value pairs, so they are compared by their display text, which is the
        ' pair's Key.
        Assert.Equal(Enumerable.Range(1, 12).Select(Function(pk) "City" & pk),
                     Me.CityBox.Items.Cast(Of Object)().Select(Function(item) Me.CityBox.GetItemText(item)))
    End Sub

    <Fact>
    Public Sub CityBoxShowsAndWritesBackTheCurrentCity()
        ' Before any refill, the text comes from row 0, City1; after a descending refill, row 0 is
        ' pk 12, and the Filled event shows City12.
        Assert.Equal("City1", Me.CityBox.Text)
        Me.form.PrimaryBusinessObject.FillDataTable("Select * From Customers Order By cust_pk Desc")
        Assert.Equal("City12", Me.CityBox.Text)

        ' Index 2 of the ascending list is City3, and moving focus away raises Leave, which writes
        ' into row 0.
        Me.CityBox.SelectedIndex = 2
        Me.form.Controls("Textbox1").Focus()
        Assert.Equal("City3", Me.CurrentDataTable.Rows(0)("cust_City"))

        ' A typed city that the list doesn't hold is written back as typed.
        Me.CityBox.Focus()
        ' This text matches no item, so the text is written as typed.
        Me.CityBox.Text = "Nowhere"
        Me.form.Controls("Textbox1").Focus()
        Assert.Equal("Nowhere", Me.CurrentDataTable.Rows(0)("cust_City"))
    End Sub

    <Fact>
    Public Sub TabGoesFromTheCityBoxToTheTestBox()
        Assert.Same(Me.CityBox, Me.form.ActiveControl)
        ' Tab from the city box must reach Textbox1 and Shift+Tab must return, so the two controls
        ' are adjacent in the tab order.
        Assert.True(Me.form.SelectNextControl(Me.CityBox, True, True, True, False))
        Assert.Same(Me.form.Controls("Textbox1"), Me.form.ActiveControl)
        Assert.True(Me.form.SelectNextControl(Me.form.ActiveControl, False, True, True, False))
        Assert.Same(Me.CityBox, Me.form.ActiveControl)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Me.form.Dispose()
        ' Clearing the pools after disposing the form leaves no pooled connection holding the file
        ' when it is deleted.
        SqliteConnection.ClearAllPools()
        File.Delete(Me.databasePath)
    End Sub

End Class
