Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The dialogs that windows show under names no file of the first commit declares, each as its
''' caller shows it from its button: the date range window, the master list window, the message
''' window and the employee period window, and what each hands back to its caller.
''' </summary>
Public Class DialogTests
    Implements IDisposable

    Private ReadOnly _path As String = Path.GetTempFileName()
    Private ReadOnly _db As New clsDataBase()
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
        DatabaseModule.SqlText = Nothing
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

    ''' <summary>
    ''' The supplier window with its state box holding a text, on a state table of one entry. Every
    ''' list query of the master list window is a hidden string, and its Load stops at the first of
    ''' them, so the list shows the query that ran before it: here the state list's own.
    ''' </summary>
    Private Function SupplierWithStates() As frmSupplier
        _db.DoSQL("CREATE TABLE tblState (StateID INTEGER PRIMARY KEY, StateName TEXT)")
        _db.DoSQL("INSERT INTO tblState (StateName) VALUES ('Ontario')")
        DatabaseModule.SqlText = "SELECT StateID, StateName FROM tblState"
        Dim supplier As New frmSupplier()
        supplier.Show()
        ' Load locks the entry boxes until New is clicked, and New's state comes from hidden
        ' numbers; they are unlocked as New would.
        supplier.GroupBox1.Enabled = True
        supplier.cmbState.Text = "Old"
        Return supplier
    End Function

    Private Function States() As String
        Return CStr(_db.ExecuteScalarSQL("SELECT group_concat(StateName, ',') FROM (SELECT StateName FROM tblState ORDER BY StateID)"))
    End Function

    <Fact>
    Public Sub TheSuppliersStateButtonOpensTheMasterListWhereANewEntryIsSavedAndTheCallerReloadsItsBox()
        Dim supplier As frmSupplier = SupplierWithStates()
        DatabaseModule.IsReaderOpen = False

        Answer(Of frmManageDetail)(
            Sub(list)
                WindowActions.KeyDown(list, Keys.F3)
                list.txtDescription.Text = "Quebec"
                WindowActions.KeyDown(list, Keys.F4)
                WindowActions.KeyDown(list, Keys.Escape)
            End Sub,
            Sub() Record.Exception(Sub() supplier.btnProvince.PerformClick()))

        Assert.Equal("Ontario,Quebec", States())
        Assert.True(DatabaseModule.IsReaderOpen)
        Assert.Equal("", supplier.cmbState.Text)
    End Sub
End Class
