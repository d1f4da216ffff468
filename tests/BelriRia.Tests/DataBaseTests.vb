Imports System.IO
Imports Support

''' <summary>
''' clsDataBase on the connection that DatabaseModule.OpenConnection sets, with the database in a
''' file of its own for each test.
''' </summary>
Public Class DataBaseTests
    Implements IDisposable

    Private ReadOnly _path As String = Path.GetTempFileName()
    Private ReadOnly _db As New clsDataBase()

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    <Fact>
    Public Sub InsertedRowsAreCountedAndNumberedOn()
        Assert.True(_db.DoSQL("CREATE TABLE Customer (CustomerID INTEGER PRIMARY KEY, CustomerName TEXT)"))
        For i As Integer = 1 To 3
            Assert.True(_db.DoSQL("INSERT INTO Customer DEFAULT VALUES"))
        Next

        Assert.Equal(3L, _db.RecordCount("SELECT * FROM Customer"))
        Assert.Equal(4L, _db.SetupNewPK("SELECT MAX(CustomerID) FROM Customer"))
        Assert.Equal("3", _db.GetMaxID("SELECT MAX(CustomerID) FROM Customer"))
    End Sub

    <Fact>
    Public Sub EmptyTableStartsKeysAtOne()
        _db.DoSQL("CREATE TABLE Customer (CustomerID INTEGER, CustomerName TEXT)")

        Assert.Equal(1L, _db.SetupNewPK("SELECT MAX(CustomerID) FROM Customer"))
        Assert.Equal("", _db.GetMaxID("SELECT MAX(CustomerID) FROM Customer"))
        Assert.Equal(0L, _db.RecordCount("SELECT * FROM Customer"))
    End Sub

    <Fact>
    Public Sub PKControlAddsANewNameOnceAndFindsItAgain()
        _db.DoSQL("CREATE TABLE City (CityID INTEGER, CityName TEXT)")

        Assert.Equal(1, _db.PKControl("Ha'noi", "City", "CityName", "CityID"))
        Assert.Equal(1, _db.PKControl("Hanoi", "City", "CityName", "CityID"))
        Assert.Equal(1L, _db.RecordCount("SELECT * FROM City"))
        Assert.Equal(0, _db.PKControl("", "City", "CityName", "CityID"))
    End Sub

    <Fact>
    Public Sub DoSQLOnAMissingDatabaseFileRaisesToTheCaller()
        Dim missing As String = _path & ".missing"
        DatabaseModule.OpenConnection(missing)

        Assert.Throws(Of FileNotFoundException)(Function() _db.DoSQL("CREATE TABLE Customer (CustomerID INTEGER)"))
        Assert.False(File.Exists(missing))
    End Sub

    <Fact>
    Public Sub MainWindowCreatesAMissingTableAndFindsItsFields()
        Using main As New frmMain()
            Assert.False(main.DoesTableExist("InvBill"))
            main.CreateTableInvBill()

            Assert.True(main.DoesTableExist("invbill"))
            Assert.True(main.CheckFieldExist("InvBill", "AmountTotal"))
            Assert.False(main.CheckFieldExist("InvBill", "PaidAmount"))
        End Using
    End Sub
End Class
