Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The dialogs that windows show under names no file of the first commit declares, each as its
''' caller shows it from its button: the date range window, the master list window and the start
''' window's to-invoice dialogs, what each hands back to its caller, and that each gives its
''' caller's windows back their clicks; on a copy of the shipped database.
''' </summary>
Public Class DialogTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        AddHandler Application.ThreadException, _onError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WindowActions.CloseAll()
        DatabaseModule.IsInitialized = False
        DatabaseModule.IsReaderOpen = False
        DatabaseModule.Caption = Nothing
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    ''' <summary>
    ''' Does what the user does in the first modal window of type T that opens, closing the message
    ''' boxes that show on the way (the hidden texts make some of them error messages), and gives
    ''' back the window it answered.
    ''' </summary>
    Private Shared Function Answer(Of T As Form)(ByVal act As Action(Of T), ByVal show As Action) As T
        Dim answered As T = Nothing
        Using dialogTimer As New Timer() With {.Interval = 50}, boxTimer As New Timer() With {.Interval = 50}
            AddHandler dialogTimer.Tick, Sub()
                                             answered = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Modal)
                                             If answered Is Nothing Then Return
                                             dialogTimer.Stop()
                                             act(answered)
                                         End Sub
            AddHandler boxTimer.Tick, Sub()
                                          For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso Not TypeOf f Is T).ToArray()
                                              box.Close()
                                          Next
                                      End Sub
            dialogTimer.Start()
            boxTimer.Start()
            show()
        End Using
        Return answered
    End Function

    Private Function ReceivedList() As frmReceivedMain
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar6, main.itemReceivedMain)
        Return Application.OpenForms.OfType(Of frmReceivedMain)().Single()
    End Function

    <Fact>
    Public Sub TheReceivedListsDateButtonShowsTheDateRangeWhoseOKHandsTheRangeBack()
        Dim list As frmReceivedMain = ReceivedList()
        DatabaseModule.IsInitialized = False

        Dim calendar As frmCalendar = Answer(Of frmCalendar)(
            Sub(window)
                window.BeginDatePicker.Value = New Date(2026, 3, 1)
                window.EndDatePicker.Value = New Date(2026, 3, 31)
                window.OkButton.PerformClick()
            End Sub,
            Sub() Record.Exception(Sub() list.FilterDateBtn.PerformClick()))

        Assert.NotNull(calendar)
        Assert.Equal(New Date(2026, 3, 1), DatabaseModule.StartTime)
        Assert.Equal(New Date(2026, 3, 31), DatabaseModule.EndTime)
        Assert.True(DatabaseModule.IsInitialized)
        Assert.True(calendar.IsDisposed)
    End Sub

    <Fact>
    Public Sub TheDateRangesCloseButtonTellsTheCallerNoRangeWasChosen()
        Dim list As frmReceivedMain = ReceivedList()
        DatabaseModule.IsInitialized = True

        Answer(Of frmCalendar)(Sub(window) window.CloseButton.PerformClick(), Sub() list.FilterDateBtn.PerformClick())

        Assert.False(DatabaseModule.IsInitialized)
    End Sub

    <Fact>
    Public Sub TheDateRangeClosedByItsWindowTellsTheCallerNoRangeWasChosen()
        Dim list As frmReceivedMain = ReceivedList()
        DatabaseModule.IsInitialized = True

        Answer(Of frmCalendar)(Sub(window) window.Close(), Sub() list.FilterDateBtn.PerformClick())

        Assert.False(DatabaseModule.IsInitialized)
    End Sub

    ''' <summary>
    ''' OK hands the main window back its clicks (under Mono a shown dialog that is only disposed
    ''' leaves the windows that ShowDialog disabled as they are), so the date button shows the date
    ''' range again.
    ''' </summary>
    <Fact>
    Public Sub TheDateRangeShowsAgainAfterItsOK()
        Dim list As frmReceivedMain = ReceivedList()
        Dim shown As Integer = 0

        For i As Integer = 1 To 2
            Answer(Of frmCalendar)(Sub(window)
                                       shown += 1
                                       window.OkButton.PerformClick()
                                   End Sub,
                                   Sub() Record.Exception(Sub() list.FilterDateBtn.PerformClick()))
        Next

        Assert.Equal(2, shown)
    End Sub

    ''' <summary>
    ''' Clicks the start window's tile and closes the dialog it shows as given; gives back the main
    ''' window once the tile's ShowDialog has returned.
    ''' </summary>
    Private Function MainAfterTheTilesDialog(Of T As Form)(ByVal tile As String, ByVal close As Action(Of T)) As frmMain
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar6, main.itemMetroUI)
        Assert.NotNull(Answer(Of T)(close, Sub() WindowActions.ClickTile(tile)))
        Return main
    End Function

    ''' <summary>
    ''' The quotation and cash to invoice dialogs' close items give the main window back its clicks
    ''' (under Mono a shown dialog that is only disposed leaves it disabled). The cash dialog's exit
    ''' is clicked on its tool bar, where a mouse click reaches it; the quotation dialog's designer
    ''' hides its close item from its bar, so that item is clicked itself.
    ''' </summary>
    <Fact>
    Public Sub TheQuotationToInvoiceCloseHandsTheMainWindowBack()
        Assert.True(MainAfterTheTilesDialog(Of frmQuotationToInvoice)("QUOTATION TO INVOICE", Sub(dialog) MainWindowSession.Click(dialog.btnClose)).Enabled)
    End Sub

    <Fact>
    Public Sub TheCashToInvoiceExitHandsTheMainWindowBack()
        Assert.True(MainAfterTheTilesDialog(Of frmCashToInvoice)("CASH TO INVOICE", Sub(dialog) WindowActions.Click(dialog.MetroToolbar1, dialog.btnExit)).Enabled)
    End Sub

    ''' <summary>
    ''' The supplier window's state button shows the master list window. Every list query of that
    ''' window is a hidden string, so its Load finds no rows and nothing can be saved to a list:
    ''' Escape hands the supplier window back with its state box as it was.
    ''' </summary>
    <Fact>
    Public Sub TheSuppliersStateButtonOpensTheMasterListWhoseHiddenQueryListsNothing()
        Dim supplier As New frmSupplier()
        supplier.Show()
        ' Load locks the entry boxes until New is clicked, and New's state comes from hidden
        ' numbers; they are unlocked as New would.
        supplier.GroupBox1.Enabled = True
        supplier.cmbState.Text = "Old"
        DatabaseModule.IsReaderOpen = False
        Dim rows As Integer = -1

        Dim list As frmManageDetail = Answer(Of frmManageDetail)(
            Sub(window)
                rows = window.grdManage.RowCount
                WindowActions.KeyDown(window, Keys.Escape)
            End Sub,
            Sub() Record.Exception(Sub() supplier.btnProvince.PerformClick()))

        Assert.NotNull(list)
        Assert.Equal(0, rows)
        Assert.False(DatabaseModule.IsReaderOpen)
        Assert.Equal("Old", supplier.cmbState.Text)
    End Sub

    ''' <summary>
    ''' The customer group list that the customer window shows: its Save reads the list's columns
    ''' from the query the list shows, on the shared connection that the main window's Load leaves
    ''' closed. The caption matches none of the list's own (hidden) queries, so the list shows the
    ''' query run before it, here the user window's name check, whose table takes the entry.
    ''' </summary>
    <Fact>
    Public Sub TheCustomerGroupListsSaveAddsTheEntryToTheTableOfTheQueryItShows()
        Dim db As New clsDataBase()
        db.DoSQL("INSERT INTO tblUser (LoginName, UserName) VALUES ('ann', 'Ann Lee')")
        PeopleTests.SaveUser("bea", "pw", "Ann Lee")
        Dim main As frmMain = WindowActions.ShownMain(_path)

        Answer(Of frmManageDetail)(
            Sub(window)
                WindowActions.KeyDown(window, Keys.F3)
                ' The entry box's state after Add comes from hidden numbers; the entry is typed as
                ' an unlocked box would take it.
                window.txtEntry.Text = "cy"
                WindowActions.KeyDown(window, Keys.F4)
                WindowActions.KeyDown(window, Keys.Escape)
            End Sub,
            Sub() WindowActions.Click(main.RibbonBar1, main.itemCustomer))

        Assert.Equal(1L, db.RecordCount("SELECT * FROM tblUser WHERE LoginName = 'cy'"))
    End Sub
End Class
