Imports System.IO
Imports System.Windows.Forms
Imports Support

' The program keeps its connection, flags and windows in shared fields, so no two tests may run at
' once: one test's connection would replace another's mid-way.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The combo box helper (clsComboBoxData) as the employee window calls it, the connection reopened
''' on the database file, and date rules of StringDateHelpers that need no hidden text, on a copy of
''' the shipped database. The helper's SQL pieces are blank in the program (hidden strings), so its
''' jobs stop where these tests show.
''' </summary>
Public Class SupportTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _db As New clsDataBase()
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        AddHandler Application.ThreadException, _onError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WindowActions.CloseAll()
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    <Fact>
    Public Sub EmployeeAddFillsItsListsThroughTheHelperWhoseBlankQueryStopsIt()
        Dim employees As frmEmployee = WindowActions.OpenedEmployeeWindow(_path)

        Using answers As New ModalAnswers()
            WindowActions.Click(employees.MetroToolbar, employees.btnAdd)
            Assert.NotEmpty(answers.Shown)
            Assert.All(answers.Shown, Sub(text) Assert.Equal("Command text was not set for the command object.", text))
        End Using

        Assert.Empty(employees.cboList1.Items)
        Assert.Empty(employees.cboList2.Items)
    End Sub

    <Fact>
    Public Sub ReopenConnectionOpensTheDatabaseFile()
        _db.DoSQL("INSERT INTO Customer (customerid, Name) VALUES (3, 'Hue')")
        DatabaseModule.Connection.Close()

        Dim connection = DatabaseModule.ReopenConnection(_path)

        Assert.Same(DatabaseModule.Connection, connection)
        Assert.Equal(ConnectionState.Open, connection.State)
        Assert.Equal(1L, _db.RecordCount("SELECT * FROM Customer"))
    End Sub

    <Fact>
    Public Sub FormatDayDifferenceCountsWholeDaysFromTheFirstDateToTheSecond()
        Assert.Contains("30", StringDateHelpers.FormatDayDifference(#1/1/2024#, #1/31/2024 11:00:00 PM#))
        Assert.Contains("-30", StringDateHelpers.FormatDayDifference(#3/1/2024#, #1/31/2024#))
    End Sub
End Class
