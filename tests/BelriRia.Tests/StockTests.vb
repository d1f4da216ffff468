Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The stock window as the start page's stock tile opens it (a child of the main window): its
''' load, its toolbar's new entry, delete, options and Excel items.
''' </summary>
Public Class StockTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
    Private ReadOnly _quiet As Boolean = AppFlags.IsQuietMode

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        AddHandler Application.ThreadException, _onError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        WindowActions.CloseAll()
        AppFlags.IsQuietMode = _quiet
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    Private Function StockWindow() As frmStockMain
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar6, main.itemMetroUI)
        WindowActions.ClickTile("STOCK MGT")
        Dim stock As frmStockMain = Application.OpenForms.OfType(Of frmStockMain)().Single()
        Assert.Same(main, stock.MdiParent)
        Return stock
    End Function

    Private Shared Function ToolbarItem(ByVal stock As frmStockMain, ByVal text As String) As ToolStripItem
        Dim strip As ToolStrip = stock.metroToolbar1.Controls.OfType(Of ToolStrip)().Single()
        Dim items = strip.Items.Cast(Of ToolStripItem)().Concat(strip.Items.OfType(Of ToolStripDropDownItem)().SelectMany(Function(d) d.DropDownItems.Cast(Of ToolStripItem)()))
        Return items.First(Function(view) view.Text = text)
    End Function

    <Fact>
    Public Sub OpeningTheWindowLaysOutItsStockColumns()
        Dim stock As frmStockMain = StockWindow()

        Assert.Equal(5, stock.gv_main.Columns.Count)
    End Sub

    <Fact>
    Public Sub AddOpensTheEntryWindow()
        AppFlags.IsQuietMode = False
        Dim stock As frmStockMain = StockWindow()

        ToolbarItem(stock, stock.bni_add.Text).PerformClick()

        Assert.Single(Application.OpenForms.OfType(Of frmReceivedDetail)())
    End Sub

    <Fact>
    Public Sub DeleteWithTheStockListThatItsHiddenQueryLeavesEmptyTellsNothingAndDeletesNothing()
        AppFlags.IsQuietMode = True
        Dim stock As frmStockMain = StockWindow()
        ' The list's own query is a hidden string, so no stock entry is listed to delete; even an
        ' unregistered copy's notice waits for a listed entry.
        Assert.Equal(0, stock.gv_main.RowCount)

        Using answers As New ModalAnswers()
            ToolbarItem(stock, stock.bni_Delete.Text).PerformClick()
            Assert.Empty(answers.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub FilterShowsTheDateRangeWindow()
        Dim stock As frmStockMain = StockWindow()

        Using answers As New ModalAnswers(pressOK:=False)
            ' Closed without its Close button, the range stays taken, and the reload after it stops
            ' on the hidden date format.
            Record.Exception(Sub() DirectCast(ToolbarItem(stock, stock.bni_Filter.Text), ToolStripSplitButton).PerformButtonClick())
            Assert.Equal({NameOf(frmCalendar)}, answers.Shown.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ExportOfTheStockListThatItsHiddenQueryLeavesEmptyAsksNothing()
        Dim stock As frmStockMain = StockWindow()

        Using answers As New ModalAnswers(pressOK:=False)
            ToolbarItem(stock, stock.bni_Export.Text).PerformClick()
            Assert.Empty(answers.Shown)
        End Using
    End Sub
End Class
