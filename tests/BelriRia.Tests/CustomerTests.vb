Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.Data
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
        WindowActions.CloseAll()
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    ''' <summary>
    ''' The customer window as the main window's Customer item opens it; the customer group list
    ''' that its activation shows is closed as the user would.
    ''' </summary>
    Friend Shared Function OpenedCustomerWindow(ByVal main As frmMain) As frmCustomer
        Dim window As frmCustomer = Global.BelriRia.My.MyProject.Forms.frmCustomer
        Using New ModalAnswers()
            WindowActions.Click(main.RibbonBar1, main.itemCustomer)
        End Using
        Return window
    End Function

    <Fact>
    Public Sub GridListsTheCustomerRowsItIsBoundTo()
        Assert.Equal(2L, _db.DataSetBound("SELECT * FROM Customer ORDER BY CustomerName DESC", "Customer", _form.dgvData))

        Assert.Equal(2, _form.GridView1.RowCount)
        Assert.Equal("Anan Trading", _form.GridView1.GetRowCellValue(1, "CustomerName"))
    End Sub

    <Fact>
    Public Sub ApplyOnANewCustomerAddsItsRowAndKeepsTheOthers()
        _db.DoSQL("ALTER TABLE Customer ADD COLUMN Name TEXT")
        _db.DoSQL("ALTER TABLE Customer ADD COLUMN CUFM_CODE TEXT")
        Dim main As frmMain = WindowActions.ShownMain(_path)
        Dim window As frmCustomer = OpenedCustomerWindow(main)
        window.txtNameEnglish.Text = "Anan Trading"
        window.txtAccountNumber.Text = "C002"

        ' The name check's query is a hidden string; its error is answered.
        Using New ModalAnswers()
            window.cmdApply.PerformClick()
        End Using

        Assert.Equal(3L, _db.RecordCount("SELECT * FROM Customer"))
        Assert.Equal(1L, _db.RecordCount("SELECT * FROM Customer WHERE Name = 'Anan Trading' AND CUFM_CODE = 'C002'"))
    End Sub

    <Fact>
    Public Sub GroupFromTheListMenuCountsTheCustomersInTheFooterAndEachGroup()
        Dim window As frmCustomer = OpenedCustomerWindow(WindowActions.ShownMain(_path))
        ' Load sets the list's columns up under hidden names; the list here brings its own.
        window.GridView1.Columns.Clear()
        _db.DataSetBound("SELECT CustomerID AS CUFM_CODE, CustomerName FROM Customer", "Customer", window.dgvData)

        window.mnuGroup.PerformClick()

        Assert.Equal(SummaryItemType.Count, window.GridView1.Columns("CUFM_CODE").SummaryItem.SummaryType)
        Assert.Equal(1, window.GridView1.GroupSummary.Count)
    End Sub

    <Fact>
    Public Sub ExcelExportOfTheListAsksWhereToSaveIt()
        Dim window As frmCustomer = OpenedCustomerWindow(WindowActions.ShownMain(_path))
        _db.DataSetBound("SELECT * FROM Customer", "Customer", window.dgvData)

        ' Mono shows the save-file dialog as its DialogForm.
        Using answers As New ModalAnswers(False)
            WindowActions.Click(window.MetroToolbar1, window.itemExportXLS)
            Assert.Equal({"DialogForm"}, answers.Shown)
        End Using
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
