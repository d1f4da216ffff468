Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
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
    ''' that it shows when it first appears is closed as the user would.
    ''' </summary>
    Friend Shared Function OpenedCustomerWindow(ByVal main As frmMain) As frmCustomer
        Dim window As frmCustomer = Global.BelriRia.My.MyProject.Forms.frmCustomer
        Using New ModalAnswers()
            WindowActions.Click(main.RibbonBar1, main.itemCustomer)
        End Using
        Return window
    End Function

    <Fact>
    Public Sub TheGroupListDoesNotOpenAgainWhenTheWindowIsActivatedAgain()
        Dim main As frmMain = WindowActions.ShownMain(_path)
        OpenedCustomerWindow(main)

        ' The supplier window comes in front, and closing it makes the customer window active again.
        Using answers As New ModalAnswers()
            WindowActions.Click(main.RibbonBar1, main.itemSupplier)
            Application.OpenForms.OfType(Of frmSupplier)().Single().Close()
            Assert.DoesNotContain("frmManageDetail", answers.Shown)
        End Using
    End Sub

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
    Public Sub GroupFromTheListMenuShowsTheFooterAndStopsAtTheCodeColumnThatTheHiddenListLacks()
        Dim window As frmCustomer = OpenedCustomerWindow(WindowActions.ShownMain(_path))
        ' The list's own query and its columns' names are hidden strings, so the seeded customers
        ' are not listed and no column is named CUFM_CODE, the column that the group counts.
        Assert.Equal(0, window.GridView1.RowCount)

        Assert.IsType(Of NullReferenceException)(Record.Exception(Sub() window.mnuGroup.PerformClick()))

        Assert.True(window.GridView1.OptionsView.ShowFooter)
        Assert.Equal(0, window.GridView1.GroupSummary.Count)
    End Sub

    <Fact>
    Public Sub ExcelExportOfTheListThatTheHiddenQueryLeavesEmptyAsksNothing()
        Dim window As frmCustomer = OpenedCustomerWindow(WindowActions.ShownMain(_path))

        Using answers As New ModalAnswers(False)
            WindowActions.Click(window.MetroToolbar1, window.itemExportXLS)
            Assert.Empty(answers.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub BackspaceInThePreviousBalanceBoxAndTheNumberFieldsReachesTheField()
        Assert.False(WindowActions.KeyPress(_form.txtPrevBalance, ControlChars.Back).Handled)
        For Each name As String In {"NumberField1", "NumberField2", "NumberField3", "NumberField4", "SignedNumberField", "NumberField5", "NumberField6", "NumberField7"}
            Dim e As New KeyPressEventArgs(ControlChars.Back)
            GetType(frmCustomer).GetMethod(name & "_KeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(_form, New Object() {_form.txtPrevBalance, e})
            Assert.False(e.Handled, name)
        Next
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
