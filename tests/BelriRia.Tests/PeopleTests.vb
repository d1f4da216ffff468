Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Imports Support

''' <summary>
''' The user, supplier and employee windows, the start window's tiles and the main window's
''' logout, as the menus open them, on a copy of the shipped database for each test. The windows' Loads read
''' hidden texts and fail; a message loop's handler reports that and the windows stay open, as
''' they do for the user.
''' </summary>
Public Class PeopleTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _db As New clsDataBase()
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
    Private ReadOnly _userId As Integer = RecordStore.Flags.UserId

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        AddHandler Application.ThreadException, _onError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WindowActions.CloseAll()
        RecordStore.Flags.UserId = _userId
        DatabaseModule.UserName = ""
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    Private Shared Function ShownUserWindow() As frmUser
        Dim window As New frmUser()
        window.Show()
        ' Load leaves Save off until New is clicked, and New's state comes from hidden numbers; Save
        ' is put on as New would.
        window.btnSave.Enabled = True
        Return window
    End Function

    Friend Shared Function SaveUser(ByVal login As String, ByVal password As String, ByVal name As String, Optional ByVal loginTag As String = Nothing) As List(Of String)
        Dim window As frmUser = ShownUserWindow()
        window.txtUserName.Text = login
        window.txtUserName.Tag = loginTag
        window.txtPassword.Text = password
        window.txtCompleteName.Text = name
        Using answers As New ModalAnswers()
            WindowActions.Click(window.ToolStrip, window.btnSave)
            Return answers.Shown
        End Using
    End Function

    <Fact>
    Public Sub TheUserMenuOpensTheUserWindowInsideTheMainWindowAndItsExitButtonClosesIt()
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar5, main.itemUserData)
        Dim users As frmUser = Application.OpenForms.OfType(Of frmUser)().Single()
        Assert.Same(main, users.MdiParent)
        Assert.Equal(DockStyle.Fill, users.Dock)

        WindowActions.Click(users.ToolStrip, users.btnExit)

        Assert.True(users.IsDisposed)
        Assert.Empty(main.MdiChildren.OfType(Of frmUser)())
    End Sub

    <Theory>
    <InlineData("", "pw", "Ann Lee", "Please enter the login name.")>
    <InlineData("an", "pw", "Ann Lee", "The name is not valid.")>
    <InlineData("ann", "", "Ann Lee", "The password is not valid.")>
    <InlineData("ann", "pw", "", "Please enter the user name.")>
    Public Sub SaveUserRefusesAMissingFieldOrAShortLogin(login As String, password As String, name As String, message As String)
        Assert.Equal({message}, SaveUser(login, password, name))
    End Sub

    <Theory>
    <InlineData("o'neil", Nothing, "New Person", "The login name o'neil already exists.")>
    <InlineData("newone", Nothing, "Owen Neil", "This user name already exists.")>
    <InlineData("o'neil", "O'NEIL", "Owen Neil", "This user name already exists.")>
    <InlineData("O'NEIL", Nothing, "New Person", "The login name O'NEIL already exists.")>
    <InlineData("newone", Nothing, "OWEN NEIL", "This user name already exists.")>
    Public Sub SaveUserRefusesALoginOrNameAnotherUserHasInAnyCaseUnlessItIsTheUsersOwnLogin(login As String, loginTag As String, name As String, message As String)
        _db.DoSQL("INSERT INTO tblUser (LoginName, UserName) VALUES ('o''neil', 'Owen Neil')")

        Assert.Equal({message}, SaveUser(login, "pw", name, loginTag))
        Assert.Equal(1L, _db.RecordCount("SELECT * FROM tblUser"))
    End Sub

    <Fact>
    Public Sub EditingYourOwnUserIsRefused()
        Dim window As frmUser = ShownUserWindow()
        ' A row chosen in the list is looked up with hidden SQL, except while "new" is ticked.
        window.chkXNew.Checked = True
        window.grdPrivilege.Columns.Add("userid", "userid")
        window.grdPrivilege.Rows.Add(New Object() {7})
        window.grdPrivilege.CurrentCell = window.grdPrivilege.Rows(0).Cells(0)
        window.chkXNew.Checked = False
        RecordStore.Flags.UserId = 7

        Using answers As New ModalAnswers()
            WindowActions.Click(window.ToolStrip, window.btnEdit)
            Assert.Equal({"You cannot edit your own detail!"}, answers.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub TheUserWindowShowsTheAdminFlagOnAnAdminBoxOfItsOwnBesideEnable()
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar5, main.itemUserData)
        Dim users As frmUser = Application.OpenForms.OfType(Of frmUser)().Single()
        ' A user's load and save run hidden SQL and stop there; the admin flag's box is the one
        ' they would fill and read, and the Enable box keeps the active flag that the save writes.
        Assert.True(users.chkXAdmin.Visible)
        Assert.Same(users.chkEnable.Parent, users.chkXAdmin.Parent)

        users.chkXAdmin.Checked = True

        Assert.False(users.chkActive.Checked)
    End Sub

    <Fact>
    Public Sub EnterInTheUserBoxesIsSwallowedAndOtherKeysPass()
        Using window As New frmUser()
            For Each box As TextBox In {window.txtUserName, window.txtPassword, window.txtCompleteName, window.txtNewPassword}
                Assert.True(WindowActions.KeyPress(box, ControlChars.Cr).Handled, box.Name)
                Assert.False(WindowActions.KeyPress(box, "a"c).Handled, box.Name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheConfirmPasswordBoxHidesWhatIsTypedAsThePasswordBoxesDo()
        Using window As New frmUser()
            Assert.Equal({"*"c, "*"c}, {window.txtPassword.PasswordChar, window.txtConfirmPassword.PasswordChar})
        End Using
    End Sub

    <Fact>
    Public Sub TheEmployeeTileOpensTheEmployeeWindowInsideTheMainWindowAndItsCloseButtonClosesIt()
        Dim employees As frmEmployee = WindowActions.OpenedEmployeeWindow(_path)
        Assert.Same(Global.BelriRia.My.MyProject.Forms.frmMain, employees.MdiParent)
        Assert.NotNull(employees.gridEmployee)

        WindowActions.Click(employees.MetroToolbar, employees.btnClose)

        Assert.True(employees.IsDisposed)
    End Sub

    <Fact>
    Public Sub FilterAsksForThePeriodAndKeepsTheListWhenNoneIsChosen()
        Dim employees As frmEmployee = WindowActions.OpenedEmployeeWindow(_path)
        Dim list As Object = employees.gridEmployee.DataSource
        DatabaseModule.IsInitialized = False

        Using answers As New ModalAnswers(False)
            employees.btnFilter.PerformClick()
            Assert.Equal({NameOf(frmCalendarEmployee)}, answers.Shown)
        End Using
        Assert.Same(list, employees.gridEmployee.DataSource)
    End Sub

    <Fact>
    Public Sub DeleteWithTheEmployeeListThatItsHiddenQueryLeavesEmptyAsksNothingAndRemovesNoEmployee()
        _db.DoSQL("INSERT INTO Employees (EmployeeID, EmployeeFirstName) VALUES (4, 'Ann')")
        _db.DoSQL("INSERT INTO Employees (EmployeeID, EmployeeFirstName) VALUES (9, 'Bee')")
        Dim employees As frmEmployee = WindowActions.OpenedEmployeeWindow(_path)
        ' The list's own query is a hidden string, so no employee is listed to focus and delete.
        Assert.Equal(0, employees.viewEmployee.RowCount)

        Using answers As New ModalAnswers() With {.PressYes = True}
            WindowActions.Click(employees.MetroToolbar, employees.btnDelete)
            Assert.Empty(answers.Shown)
        End Using

        Assert.Equal(2L, _db.RecordCount("SELECT * FROM Employees"))
    End Sub

    <Fact>
    Public Sub TheNewKeyRunsNewWhileTheNewButtonIsOn()
        Dim employees As frmEmployee = WindowActions.OpenedEmployeeWindow(_path)
        ' Every key code reads 0 from the hidden table, so the first branch, New, takes key 0.
        employees.txtEmployeeLastName.Text = "Lee"
        employees.btnAdd.Enabled = False
        WindowActions.KeyDown(employees, Keys.None)
        Assert.Equal("Lee", employees.txtEmployeeLastName.Text)

        employees.btnAdd.Enabled = True
        ' New empties the entry, then refills its two lists through hidden queries, whose
        ' failures are answered.
        Using New ModalAnswers()
            WindowActions.KeyDown(employees, Keys.None)
        End Using

        Assert.Equal("", employees.txtEmployeeLastName.Text)
    End Sub

    <Fact>
    Public Sub EnterInTheEmployeePhoneAndMobileBoxesIsSwallowed()
        Using window As New frmEmployee()
            For Each box As TextBox In {window.txtEmployeePhone, window.txtMobile}
                Assert.True(WindowActions.KeyPress(box, ControlChars.Cr).Handled, box.Name)
            Next
        End Using
    End Sub

    Private Function OpenedSupplierWindow() As frmSupplier
        Const Columns As String = "INSERT INTO tblSupplier (SupplierID, SupplierName, Address, Address2, Address3, Phone, Fax, Contact, Mobile, Email) "
        _db.DoSQL(Columns & "VALUES ('S01', 'Anan', '1 Road', 'Soi 2', 'Bangkok', '021', '022', 'Ann', '081', 'a@x.th')")
        _db.DoSQL(Columns & "VALUES ('S02', 'Boon', '', '', '', '', '', '', '', '')")
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar1, main.itemSupplier)
        Return Application.OpenForms.OfType(Of frmSupplier)().Single()
    End Function

    <Fact>
    Public Sub PageKeysHomeAndEscapeWorkTheSupplierListWhileTheirButtonsAreOn()
        Dim window As frmSupplier = OpenedSupplierWindow()
        Dim focusedAfter = Function(key As Keys)
                               WindowActions.KeyDown(window, key)
                               Return window.GridView1.FocusedRowHandle
                           End Function

        ' The list ends in the empty row that the load adds after the suppliers.
        Assert.Equal(1, focusedAfter(Keys.PageDown))
        Assert.Equal(2, focusedAfter(Keys.PageDown))
        Assert.Equal(1, focusedAfter(Keys.PageUp))
        Assert.Equal(0, focusedAfter(Keys.Home))
        window.btnNext.Enabled = False
        Assert.Equal(0, focusedAfter(Keys.PageDown))

        WindowActions.KeyDown(window, Keys.Escape)
        Assert.True(window.IsDisposed)
    End Sub

    <Fact>
    Public Sub EnterPicksTheFocusedSupplierForTheWindowThatAsked()
        Dim window As frmSupplier = OpenedSupplierWindow()
        window.GridView1.FocusedRowHandle = 1

        WindowActions.KeyDown(window, Keys.Enter)

        Assert.Equal("S02", DatabaseModule.UserName)
        Assert.Equal(DialogResult.OK, window.DialogResult)
        Assert.True(window.IsDisposed)
    End Sub

    <Fact>
    Public Sub EditPutsTheFocusedSupplierInTheUnlockedBoxesAndSaveUpdatesItsRow()
        Dim window As frmSupplier = OpenedSupplierWindow()
        window.GridView1.FocusedRowHandle = 0

        WindowActions.Click(window.MetroToolbar1, window.itemEdit)
        Assert.Equal({"S01", "Anan", "a@x.th"}, {window.txtSupplierID.Text, window.txtSupplierName.Text, window.txtEmail.Text})
        Assert.True(window.ItemSave.Enabled)
        window.txtEmail.Text = "ann@x.th"
        WindowActions.Click(window.MetroToolbar1, window.ItemSave)

        Assert.Equal(1L, _db.RecordCount("SELECT * FROM tblSupplier WHERE SupplierID = 'S01' AND SupplierName = 'Anan' AND Email = 'ann@x.th'"))
        Assert.Equal(2L, _db.RecordCount("SELECT * FROM tblSupplier"))
    End Sub

    <Fact>
    Public Sub AddEmptiesAndUnlocksTheBoxesForANewSupplier()
        Dim window As frmSupplier = OpenedSupplierWindow()
        window.GridView1.FocusedRowHandle = 0
        WindowActions.Click(window.MetroToolbar1, window.itemEdit)

        WindowActions.Click(window.MetroToolbar1, window.itemAdd)

        Assert.Equal("", window.txtSupplierID.Text & window.txtSupplierName.Text & window.txtEmail.Text)
        Assert.True(window.GroupBox1.Enabled)
        Assert.True(window.ItemSave.Enabled)
    End Sub

    <Fact>
    Public Sub DisplayAsksForTheTextToFindInTheFocusedColumnAndAnEmptyAnswerListsEverySupplier()
        Dim window As frmSupplier = OpenedSupplierWindow()
        ' The user clicks a name cell; the load's column setup hides the columns here.
        window.GridView1.Columns(1).Visible = True
        Dim cells As DataGridView = window.dgvData.Controls.OfType(Of DataGridView)().Single()
        cells.CurrentCell = cells.Rows(0).Cells(0)

        Using answers As New ModalAnswers(False)
            WindowActions.Click(window.MetroToolbar1, window.itemDisplay)
            ' The question, then the message of the error that stops the column setup (the load's
            ' columns carry hidden field names).
            Assert.Equal(2, answers.Shown.Count)
        End Using

        Assert.Equal(2, window.GridView1.RowCount)
    End Sub

    <Theory>
    <InlineData("", "Anan")>
    <InlineData("S09", "  ")>
    Public Sub SaveSupplierRefusesAnEmptyCodeOrName(code As String, name As String)
        Dim window As frmSupplier = OpenedSupplierWindow()
        WindowActions.Click(window.MetroToolbar1, window.itemAdd)
        window.txtSupplierID.Text = code
        window.txtSupplierName.Text = name

        Using answers As New ModalAnswers()
            WindowActions.Click(window.MetroToolbar1, window.ItemSave)
            Assert.Single(answers.Shown)
        End Using
    End Sub

    <Theory>
    <InlineData("CUSTOMER", GetType(frmCustomer))>
    <InlineData("PRODUCT", GetType(frmProduct))>
    <InlineData("INVOICE", GetType(frmInvoiceMain))>
    <InlineData("QUOTATION", GetType(frmQuotationMain))>
    Public Sub AStartTileOpensItsWindowOnceInsideTheMainWindow(tile As String, window As Type)
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar6, main.itemMetroUI)

        Using New ModalAnswers(False)
            WindowActions.ClickTile(tile)
            WindowActions.ClickTile(tile)
        End Using

        Assert.Single(main.MdiChildren.Where(Function(f) f.GetType() Is window))
    End Sub

    <Theory>
    <InlineData("QUOTATION TO INVOICE", "frmQuotationToInvoice")>
    <InlineData("CASH TO INVOICE", "frmCashToInvoice")>
    Public Sub AStartTileShowsItsDialog(tile As String, dialog As String)
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar6, main.itemMetroUI)

        Using answers As New ModalAnswers(False)
            WindowActions.ClickTile(tile)
            Assert.Contains(dialog, answers.Shown)
        End Using
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub LogoutClosesTheOtherWindowsAsksForTheSignInAndOpensTheStartWindowAgain(confirmed As Boolean)
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar6, main.itemMetroUI)
        Dim start As frmStartControl = Application.OpenForms.OfType(Of frmStartControl)().Single()
        WindowActions.Click(main.RibbonBar1, main.itemSupplier)
        Dim supplier As frmSupplier = Application.OpenForms.OfType(Of frmSupplier)().Single()

        Using answers As New ModalAnswers(confirmed)
            WindowActions.Click(main.RibbonBar5, main.itemLogUser)
            Assert.Equal(confirmed, answers.Shown.Contains("frmLogin"))
        End Using

        Assert.Equal(confirmed, supplier.IsDisposed)
        Assert.Equal(confirmed, start.IsDisposed)
        Dim startNow As frmStartControl = main.MdiChildren.OfType(Of frmStartControl)().Single()
        Assert.Equal(DockStyle.Fill, startNow.Dock)
    End Sub
End Class

''' <summary>
''' What the window tests do as the user: the main window shown, a click on a tool bar item's view,
''' a key raised on a control, and closing every window and default instance afterwards.
''' </summary>
Friend Module WindowActions
    ''' <summary>
    ''' The main window shown; its Load builds the connection on the program's kept path, so the
    ''' test's database file is put back in its place.
    ''' </summary>
    Friend Function ShownMain(ByVal database As String) As frmMain
        Dim main As frmMain = Global.BelriRia.My.MyProject.Forms.frmMain
        main.Show()
        DatabaseModule.OpenConnection(database)
        Return main
    End Function

    ''' <summary>
    ''' A copy of the database that the build makes from src/Database/schema.sql and ships beside the
    ''' program: a test seeds its rows into it and creates no table of its own.
    ''' </summary>
    Friend Function DatabaseCopy() As String
        Dim shipped As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(frmMain).Assembly.CodeBase).LocalPath), "Database", "Billxpress.mdb")
        Dim copy As String = Path.GetTempFileName()
        File.Copy(shipped, copy, True)
        Return copy
    End Function

    ''' <summary>The employee window as the start window's EMPLOYEE tile opens it.</summary>
    Friend Function OpenedEmployeeWindow(ByVal database As String) As frmEmployee
        Dim main As frmMain = ShownMain(database)
        Click(main.RibbonBar6, main.itemMetroUI)
        ClickTile("EMPLOYEE")
        Return Application.OpenForms.OfType(Of frmEmployee)().Single()
    End Function

    ''' <summary>A click on the item as the bar (ribbon bar, tool bar, tile panel) shows it.</summary>
    Friend Sub Click(ByVal bar As Control, ByVal item As BaseItem)
        Dim strip As ToolStrip = bar.Controls.OfType(Of ToolStrip)().Single()
        strip.Items.Cast(Of ToolStripItem)().First(Function(view) view.Text = item.Text).PerformClick()
    End Sub

    ''' <summary>A click on one of the open start window's tiles, found by its text.</summary>
    Friend Sub ClickTile(ByVal text As String)
        Dim start As frmStartControl = Application.OpenForms.OfType(Of frmStartControl)().Single()
        Dim strip As ToolStrip = start.Controls.Find("itemPanel1", True).Single().Controls.OfType(Of ToolStrip)().Single()
        strip.Items.Cast(Of ToolStripItem)().Single(Function(view) view.Text = text).PerformClick()
    End Sub

    ''' <summary>Raises a control's event through its protected On... method, as Windows Forms does.</summary>
    Friend Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        Dim handler As MethodInfo = If(GetType(Control).GetMethod(method, Flags), control.GetType().GetMethod(method, Flags))
        handler.Invoke(control, New Object() {e})
    End Sub

    Friend Function KeyPress(ByVal control As Control, ByVal key As Char) As KeyPressEventArgs
        Dim e As New KeyPressEventArgs(key)
        Raise(control, "OnKeyPress", e)
        Return e
    End Function

    Friend Function KeyDown(ByVal control As Control, ByVal key As Keys) As KeyEventArgs
        Dim e As New KeyEventArgs(key)
        Raise(control, "OnKeyDown", e)
        Return e
    End Function

    ''' <summary>
    ''' Disposes every window a test left open (the main window closes as its exit flag allows) and
    ''' forgets the default instances, so the next test starts without them.
    ''' </summary>
    Friend Sub CloseAll()
        ' Closing the received entry window reruns its totals, which never end here (see
        ' ReceivedTests), so it goes before the main window closes its children.
        For Each entry As frmReceivedDetail In Application.OpenForms.OfType(Of frmReceivedDetail)().ToArray()
            entry.Dispose()
        Next
        Dim main As frmMain = Application.OpenForms.OfType(Of frmMain)().FirstOrDefault()
        If main IsNot Nothing Then
            AppFlags.CloseCheck = True
            main.Close()
            AppFlags.CloseCheck = False
        End If
        For Each window As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            window.Dispose()
        Next
        For Each instance As PropertyInfo In GetType(Global.BelriRia.My.MyProject.MyForms).GetProperties()
            If instance.PropertyType.IsSubclassOf(GetType(Form)) Then instance.SetValue(Global.BelriRia.My.MyProject.Forms, Nothing)
        Next
    End Sub
End Module

''' <summary>
''' Answers the modal windows that the code shows, as the user would: with the OK button where one
''' is and OK is wanted, else by closing the window (Cancel). Keeps what each showed: a message
''' box's text (Mono's message box holds it in msgbox_text), else the window's type name.
''' </summary>
Friend NotInheritable Class ModalAnswers
    Implements IDisposable

    Private ReadOnly _timer As New Timer() With {.Interval = 50}
    Private ReadOnly _pressOK As Boolean
    Friend ReadOnly Shown As New List(Of String)
    ''' <summary>Answers a Yes/No question with Yes instead of closing it.</summary>
    Friend PressYes As Boolean

    Friend Sub New(Optional ByVal pressOK As Boolean = True)
        _pressOK = pressOK
        AddHandler _timer.Tick, AddressOf Answer
        _timer.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
            Dim text As FieldInfo = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Shown.Add(If(text Is Nothing, box.GetType().Name, CStr(text.GetValue(box))))
            Dim ok As Button = box.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = "OK" OrElse (PressYes AndAlso b.Text.Replace("&", "") = "Yes"))
            If _pressOK AndAlso ok IsNot Nothing Then ok.PerformClick() Else box.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
