Imports System.IO
Imports System.Windows.Forms
Imports Support

' The program keeps its connection, flags and windows in shared fields, so no two tests may run at
' once: one test's connection would replace another's mid-way.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' clsComboBoxData on a database file through DatabaseModule's connection, the table scripts the
''' main window runs, and date rules of StringDateHelpers that need no hidden text.
''' </summary>
Public Class SupportTests
    Implements IDisposable

    Private ReadOnly _path As String = Path.GetTempFileName()
    Private ReadOnly _db As New clsDataBase()
    Private ReadOnly _combo As New clsComboBoxData()

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        _db.DoSQL("CREATE TABLE City (CityID INTEGER, CityName TEXT)")
        _db.DoSQL("INSERT INTO City VALUES (3, 'Da Nang')")
        _db.DoSQL("INSERT INTO City VALUES (7, 'Hue')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    Private Shared Function NewComboBox() As ComboBox
        Dim box As New ComboBox()
        box.BindingContext = New BindingContext()
        Return box
    End Function

    <Fact>
    Public Sub PopulateComboBoxListsTheTableByNameWithKeysAsValues()
        Dim box As ComboBox = NewComboBox()

        _combo.PopulateComboBox(box, "City", "CityName", "CityID")

        Assert.Equal(2, box.Items.Count)
        Assert.Equal("Da Nang", box.GetItemText(box.Items(0)))
        Assert.Equal(3, CInt(box.SelectedValue))
        Assert.Equal(ComboBoxStyle.DropDownList, box.DropDownStyle)
        Assert.Equal(ConnectionState.Closed, DatabaseModule.Connection.State)
    End Sub

    <Fact>
    Public Sub PKComboBoxFindsAKnownNameAndAddsANewOneAfterTheHighestKey()
        Dim box As ComboBox = NewComboBox()

        box.Text = "Hue"
        Assert.Equal(7, _combo.PKComboBox(box, "City", "CityName", "CityID"))

        box.Text = " Can Tho' "
        Assert.Equal(8, _combo.PKComboBox(box, "City", "CityName", "CityID"))
        Assert.Equal("Can Tho", box.Text)
        Assert.Equal(8, _combo.PKComboBox(box, "City", "CityName", "CityID"))
        Assert.Equal(3L, _db.RecordCount("SELECT * FROM City"))
    End Sub

    <Fact>
    Public Sub PKComboBoxGivesZeroForBlankTextWithoutAddingARow()
        Dim box As ComboBox = NewComboBox()
        box.Text = "   "

        Assert.Equal(0, _combo.PKComboBox(box, "City", "CityName", "CityID"))
        Assert.Equal(2L, _db.RecordCount("SELECT * FROM City"))
    End Sub

    <Fact>
    Public Sub UpdateComboBoxShowsTheFirstRowAndFailsOnAnEmptyResult()
        Dim box As ComboBox = NewComboBox()

        _combo.UpdateComboBox(box, "SELECT CityName FROM City WHERE CityID = 7", "CityName")
        Assert.Equal("Hue", box.Text)

        Assert.Throws(Of IndexOutOfRangeException)(Sub() _combo.UpdateComboBox(box, "SELECT CityName FROM City WHERE CityID = 99", "CityName"))
    End Sub

    <Fact>
    Public Sub ReopenConnectionOpensTheDatabaseFile()
        DatabaseModule.Connection.Close()

        Dim connection = DatabaseModule.ReopenConnection(_path)

        Assert.Same(DatabaseModule.Connection, connection)
        Assert.Equal(ConnectionState.Open, connection.State)
        Assert.Equal(2L, _db.RecordCount("SELECT * FROM City"))
    End Sub

    <Fact>
    Public Sub TableScriptsCreateTheInvoiceBillTablesWithTheirColumns()
        Assert.True(_db.DoSQL(QC.InvBillScript))
        Assert.True(_db.DoSQL(QC.InvBillDetailscript))

        ' The program's own OleDb adapter (the test project also sees the framework's).
        Dim adapterType As Type = GetType(clsDataBase).Assembly.GetType("System.Data.OleDb.OleDbDataAdapter")
        Dim adapter As Object = Activator.CreateInstance(adapterType, RunSQLScript(QC.CheckFieldExist, "InvBillDetail"), DatabaseModule.Connection)
        Dim table As New DataTable()
        adapter.Fill(table)

        Assert.Equal(0, table.Rows.Count)
        Assert.True(table.Columns.Contains("paidamt"))
        Assert.False(table.Columns.Contains("NoSuchField"))
    End Sub

    <Fact>
    Public Sub FormatDayDifferenceCountsWholeDaysFromTheFirstDateToTheSecond()
        Assert.Contains("30", StringDateHelpers.FormatDayDifference(#1/1/2024#, #1/31/2024 11:00:00 PM#))
        Assert.Contains("-30", StringDateHelpers.FormatDayDifference(#3/1/2024#, #1/31/2024#))
    End Sub
End Class
