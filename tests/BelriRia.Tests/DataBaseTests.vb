Imports System.IO
Imports Support

''' <summary>
''' clsDataBase on the connection that DatabaseModule.OpenConnection sets, on a copy of the shipped
''' database for each test.
''' </summary>
Public Class DataBaseTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a fresh copy, so keys start again from an empty Customer table; the
    ''' constructor opens the connection on it.
    ''' </summary>
    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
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
        For i As Integer = 1 To 3
            ' DEFAULT VALUES lets the table number customerid itself, so three inserts leave a
            ' maximum of 3.
            Assert.True(_db.DoSQL("INSERT INTO Customer DEFAULT VALUES"))
        Next

        Assert.Equal(3L, _db.RecordCount("SELECT * FROM Customer"))
        ' SetupNewPK gives the maximum plus one (3 + 1 = 4), while GetMaxID gives the maximum
        ' itself as text.
        Assert.Equal(4L, _db.SetupNewPK("SELECT MAX(customerid) FROM Customer"))
        Assert.Equal("3", _db.GetMaxID("SELECT MAX(customerid) FROM Customer"))
    End Sub

    <Fact>
    Public Sub EmptyTableStartsKeysAtOne()
        ' With no rows MAX returns null, and SetupNewPK then starts at 1.
        Assert.Equal(1L, _db.SetupNewPK("SELECT MAX(customerid) FROM Customer"))
        Assert.Equal("", _db.GetMaxID("SELECT MAX(customerid) FROM Customer"))
        Assert.Equal(0L, _db.RecordCount("SELECT * FROM Customer"))
    End Sub

    <Fact>
    Public Sub PKControlAddsANewNameOnceAndFindsItAgain()
        ' The name with a quote is stored under key 1; the next call also gives 1 and leaves a
        ' single row, and an empty name gives 0.
        Assert.Equal(1, _db.PKControl("Ha'noi", "Unit", "unitname", "unitId"))
        Assert.Equal(1, _db.PKControl("Hanoi", "Unit", "unitname", "unitId"))
        Assert.Equal(1L, _db.RecordCount("SELECT * FROM Unit"))
        Assert.Equal(0, _db.PKControl("", "Unit", "unitname", "unitId"))
    End Sub

    <Fact>
    Public Sub DoSQLOnAMissingDatabaseFileRaisesToTheCaller()
        Dim missing As String = _path & ".missing"
        ' The connection is reopened on a path with no file behind it.
        DatabaseModule.OpenConnection(missing)

        ' The error reaches the caller instead of being swallowed, and no file is created at that
        ' path.
        Assert.Throws(Of FileNotFoundException)(Function() _db.DoSQL("INSERT INTO Customer DEFAULT VALUES"))
        Assert.False(File.Exists(missing))
    End Sub

    <Fact>
    Public Sub PKControlGivesEachNewNameTheNextKey()
        Using answers As New ModalAnswers()
            ' Each new name takes the next key, 1, 2, then 3, and no message box is shown.
            Assert.Equal(1, _db.PKControl("Box", "Unit", "unitname", "unitId"))
            Assert.Equal(2, _db.PKControl("Dozen", "Unit", "unitname", "unitId"))
            Assert.Equal(3, _db.PKControl("Pack", "Unit", "unitname", "unitId"))
            Assert.Empty(answers.Shown)
        End Using
        Assert.Equal(3L, _db.RecordCount("SELECT * FROM Unit"))
    End Sub

    <Fact>
    Public Sub MainWindowFindsTheShippedInvoiceBillTableAndItsFields()
        Using main As New frmMain()
            ' Both checks read the shipped copy's schema through the module's connection; a
            ' missing table or field gives False rather than an error.
            Assert.True(main.DoesTableExist("invbill"))
            Assert.False(main.DoesTableExist("NoSuchTable"))
            Assert.True(main.CheckFieldExist("InvBill", "AmountTotal"))
            Assert.False(main.CheckFieldExist("InvBill", "PaidAmount"))
        End Using
    End Sub
End Class
