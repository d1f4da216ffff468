Imports System.IO
Imports System.Reflection
Imports Support

''' <summary>
''' The customer window on a database file through DatabaseModule's connection: its grid lists the
''' customer rows it is bound to, and its rule for one-line and two-line addresses.
''' </summary>
Public Class CustomerTests
    Implements IDisposable

    Private ReadOnly _path As String = Path.GetTempFileName()
    Private ReadOnly _db As New clsDataBase()
    Private ReadOnly _form As New frmCustomer()

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        _db.DoSQL("CREATE TABLE Customer (CustomerID INTEGER PRIMARY KEY, CustomerName TEXT)")
        _db.DoSQL("INSERT INTO Customer VALUES (1, 'Anan Trading')")
        _db.DoSQL("INSERT INTO Customer VALUES (2, 'Boon Mart')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _form.Dispose()
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    <Fact>
    Public Sub GridListsTheCustomerRowsItIsBoundTo()
        Assert.Equal(2L, _db.DataSetBound("SELECT * FROM Customer ORDER BY CustomerName DESC", "Customer", _form.dgvData))

        Assert.Equal(2, _form.GridView1.RowCount)
        Assert.Equal("Anan Trading", _form.GridView1.GetRowCellValue(1, "CustomerName"))
    End Sub

    <Theory>
    <InlineData(True, 0, "Springfield", "IL", "12 Main St, Springfield, IL 62701")>
    <InlineData(True, 0, "", "IL", "12 Main St, IL 62701")>
    <InlineData(True, 0, "", "", "12 Main St")>
    <InlineData(True, 1, "Springfield", "", "12 Main St" & vbCrLf & "Springfield 62701")>
    <InlineData(True, 1, "", "IL", "12 Main St IL 62701")>
    <InlineData(False, 0, "", "IL", "12 Main St  IL 62701")>
    Public Sub ContactLineJoinsOnlyTheAddressPartsThatArePresent(isCorp As Boolean, separator As Integer, city As String, state As String, expected As String)
        Dim format As MethodInfo = GetType(frmCustomer).GetMethod("FormatContactLine", BindingFlags.NonPublic Or BindingFlags.Instance)

        Assert.Equal(expected, format.Invoke(_form, New Object() {isCorp, separator, "12 Main St", city, state, "62701"}))
    End Sub
End Class
