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
        DatabaseModule.Caption = Nothing
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    ''' <summary>
    ''' Does what the user does in the first modal window of type T that opens, and gives back the
    ''' window it answered.
    ''' </summary>
    Private Shared Function Answer(Of T As Form)(ByVal act As Action(Of T), ByVal show As Action) As T
        Dim answered As T = Nothing
        Using timer As New Timer() With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim window As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Modal)
                                       If window Is Nothing OrElse answered IsNot Nothing Then Return
                                       answered = window
                                       act(window)
                                   End Sub
            timer.Start()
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
End Class
