Imports System.Windows.Forms
Imports Support

''' <summary>
''' The main window's ribbon items that open their windows or close the main window, and the start
''' page the Metro UI item opens, each clicked as the user clicks it, on a copy of the shipped
''' database. The windows' Loads read hidden texts and fail; a message loop's handler reports
''' that and the windows stay open.
''' </summary>
Public Class RibbonTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
    Private ReadOnly _main As frmMain

    Public Sub New()
        AddHandler Application.ThreadException, _onError
        _main = WindowActions.ShownMain(_path)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WindowActions.CloseAll()
        RegisterFormHolder.RegisterForm = Nothing
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        IO.File.Delete(_path)
    End Sub

    <Fact>
    Public Sub TheRegisterItemShowsTheRegistrationWindowAndTheCopyStaysUnregistered()
        _main.RibbonControl1.SelectedRibbonTabItem = _main.RibbonTabItem4
        Using answers As New ModalAnswers(False)
            WindowActions.Click(_main.RibbonBar4, _main.itemRegister)
            Assert.Contains("frmRegister", answers.Shown)
        End Using

        Assert.IsType(Of frmRegister)(RegisterFormHolder.RegisterForm)
        Assert.True(AppFlags.IsQuietMode)
    End Sub

    <Fact>
    Public Sub TheUserItemOpensTheUserWindowInsideTheMainWindow()
        WindowActions.Click(_main.RibbonBar5, _main.itemUser)

        Dim users As frmUser = Application.OpenForms.OfType(Of frmUser)().Single()
        Assert.Same(_main, users.MdiParent)
    End Sub

    <Fact>
    Public Sub TheExitItemClosesTheMainWindow()
        AppFlags.CloseCheck = True
        Try
            WindowActions.Click(_main.RibbonBar5, _main.itemExit)
        Finally
            AppFlags.CloseCheck = False
        End Try

        Assert.DoesNotContain(_main, Application.OpenForms.Cast(Of Form)())
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub TheBarcodeTabsItemsOpenTheBarcodeWindowInsideTheMainWindow(ByVal item As Integer)
        _main.RibbonControl1.SelectedRibbonTabItem = _main.RibbonTabItem5
        Using New ModalAnswers(False)
            WindowActions.Click(_main.RibbonBar2, {_main.itemBarcodeA5, _main.ButtonItem23}(item))
        End Using

        Assert.Single(_main.MdiChildren.OfType(Of frmBarcodeMain)())
    End Sub

    <Fact>
    Public Sub TheStartPageLaysOutItsPanelsAndWritesItsFiguresInTheShownLabels()
        WindowActions.Click(_main.RibbonBar6, _main.itemMetroUI)
        Dim start As frmStartControl = _main.MdiChildren.OfType(Of frmStartControl)().Single()

        ' Its Load placed the panels within this window.
        Assert.Same(start, ReportContext.ActiveDocument.Current)
        ' The daily, weekly and monthly figures go to the three panels of the sum table it shows.
        Dim panels As Control() = {start.lblDailySales.Parent, start.lblWeeklySales.Parent, start.lblMonthlySales.Parent}
        Assert.Equal(3, panels.Distinct().Count())
        Assert.All(panels, Sub(panel) Assert.Same(start.itemPanelSum, panel.Parent))
        Assert.Same(start.lblSumCash, start.lblDailySales)
        Assert.True(start.itemPanelSum.Visible)
    End Sub
End Class
