Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.Data
Imports Support

''' <summary>
''' The customer window on a copy of the shipped database through DatabaseModule's connection: its
''' Apply, its list's menu and export, and its rule for one-line and two-line addresses.
''' </summary>
Public Class CustomerTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _db As New clsDataBase()
    Private ReadOnly _form As New frmCustomer()

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        _db.DoSQL("INSERT INTO Customer (customerid, Name, CUFM_CODE) VALUES (1, 'Anan Trading', 'C001')")
        _db.DoSQL("INSERT INTO Customer (customerid, Name, CUFM_CODE) VALUES (2, 'Boon Mart', 'C002')")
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

    ''' <summary>
    ''' The list as the window shows it once loaded; its own query is a hidden string.
    ''' </summary>
    Private Shared Function CustomerList() As DataTable
        Dim list As New DataTable()
        list.Columns.Add("CUFM_CODE")
        list.Columns.Add("Name")
        list.Rows.Add("C001", "Anan Trading") : list.Rows.Add("C002", "Boon Mart")
        Return list
    End Function

    <Fact>
    Public Sub ApplyAddsANewCustomerOnceAndTheNextApplyUpdatesThatRow()
        Dim window As frmCustomer = OpenedCustomerWindow(WindowActions.ShownMain(_path))
        window.txtNameEnglish.Text = "Chai Shop"
        window.txtAccountNumber.Text = "C003"

        ' The name check's query is a hidden string; its error is answered.
        Using New ModalAnswers()
            window.cmdApply.PerformClick()
            Assert.Equal(1L, _db.RecordCount("SELECT * FROM Customer WHERE Name = 'Chai Shop' AND CUFM_CODE = 'C003'"))
            window.txtAccountNumber.Text = "C004"
            window.cmdApply.PerformClick()
        End Using

        Assert.Equal(3L, _db.RecordCount("SELECT * FROM Customer"))
        Assert.Equal(1L, _db.RecordCount("SELECT * FROM Customer WHERE Name = 'Chai Shop' AND CUFM_CODE = 'C004'"))
    End Sub

    <Fact>
    Public Sub GroupFromTheListMenuCountsTheCustomersInTheFooterAndEachGroup()
        Dim window As frmCustomer = OpenedCustomerWindow(WindowActions.ShownMain(_path))
        ' Load sets the list's columns up under hidden names; the list here brings its own.
        window.GridView1.Columns.Clear()
        window.dgvData.DataSource = CustomerList()

        window.mnuGroup.PerformClick()

        Assert.Equal(SummaryItemType.Count, window.GridView1.Columns("CUFM_CODE").SummaryItem.SummaryType)
        Assert.Equal(1, window.GridView1.GroupSummary.Count)
    End Sub

    <Fact>
    Public Sub ExcelExportOfTheListAsksWhereToSaveIt()
        Dim window As frmCustomer = OpenedCustomerWindow(WindowActions.ShownMain(_path))
        window.dgvData.DataSource = CustomerList()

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
