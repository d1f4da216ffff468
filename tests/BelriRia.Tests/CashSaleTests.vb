Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The cash sale window as the cash list's add item opens it: its save goes through the tender
''' window, whose buttons decide whether the sale is saved and whether the slip window opens, and
''' the slip window's cash receipts read the sale.
''' </summary>
Public Class CashSaleTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
    Private ReadOnly _timer As New Timer() With {.Interval = 50}
    Private _tenderButton As String
    Private _cashGiven As String
    Private _pressed As Boolean

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        AddHandler Application.ThreadException, _onError
        AddHandler _timer.Tick, AddressOf Answer
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
        WindowActions.CloseAll()
        PrintSlipFormHolder.PrintSlipForm = Nothing
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    ''' <summary>
    ''' Types the cash given into the tender window and presses the chosen button once (a tender
    ''' still open afterwards is closed); every other modal window (the hidden queries' error boxes)
    ''' is closed.
    ''' </summary>
    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
            Dim tender As frmCheckBill = TryCast(box, frmCheckBill)
            If tender Is Nothing OrElse _pressed Then
                box.Close()
            Else
                _pressed = True
                tender.CashTextBox.Text = _cashGiven
                Dim buttons As Button() = {tender.SavePrintButton, tender.SaveButton, tender.SaveReceiptButton, tender.CloseButton}
                ' Clicked after this tick returns, so the timer can answer the box the click may show.
                tender.BeginInvoke(New MethodInvoker(AddressOf buttons.Single(Function(b) b.Name = _tenderButton).PerformClick))
            End If
        Next
    End Sub

    ''' <summary>A new sale of 100 less 5, saved through the tender window's chosen button.</summary>
    Private Function SavedSale(ByVal cashGiven As String, ByVal tenderButton As String) As frmCashDetail
        Dim main As frmMain = WindowActions.ShownMain(_path)
        WindowActions.Click(main.RibbonBar6, main.itemCash)
        Dim list As frmCashMain = Application.OpenForms.OfType(Of frmCashMain)().Single()
        _timer.Start()
        WindowActions.Click(list.Mtb_Main, list.itemAdd)
        Dim cash As frmCashDetail = Application.OpenForms.OfType(Of frmCashDetail)().Single()
        cash.txtNetAmount.Text = "100"
        cash.txtDiscountAmount.Text = "5"
        cash.txtCashDiscountAmount.Text = "0"
        _cashGiven = cashGiven
        _tenderButton = tenderButton
        cash.SaveButton.PerformClick()
        Return cash
    End Function

    <Fact>
    Public Sub SaveAndPrintTakesTheTenderAndOpensTheSlipWindowForTheSale()
        Dim cash As frmCashDetail = SavedSale("150", "btnSavePrint")

        Assert.Equal(150.0, AppFlags.CashAmount)
        Assert.Equal(50.0, AppFlags.ChangeAmount)
        Assert.Same(cash, CashDetailFormHolder.Form)
        Assert.True(PrintSlipFormHolder.PrintSlipForm.Visible)
    End Sub

    <Fact>
    Public Sub TheSlipWindowsCashReceiptsReadTheLinesNumberAndDateOfTheSale()
        Dim cash As frmCashDetail = SavedSale("150", "btnSaveReceipt")
        Dim slip As frmPrintSlip = PrintSlipFormHolder.PrintSlipForm

        ' The A4 receipt's page header stops at its first hidden font size, before the lines it
        ' counts; the names it and the A5 and 5x9 receipts read are the sale's own lines, number
        ' and date, the sale being the document printed.
        Dim stopped As Exception = Record.Exception(Sub() slip.ReceiptButton.PerformClick())

        Assert.Contains("at BelriRia.arCashReceiptTaxA4.OnPageHeaderFormat", stopped.StackTrace)
        Assert.Same(cash.DetailGrid, ReportContext.ActiveDocument.ReceiptData)
        Assert.Same(cash.txtCashNumber, ReportContext.ActiveDocument.frmRecibo.txtNumero)
        Assert.Same(cash.dtpCashDate, ReportContext.ActiveDocument.frmRecibo.dtpFecha)
        Assert.Same(cash, ReportContext.ActiveDocument.Current)
        Assert.Same(cash.txtCashNumber, ReportContext.ActiveDocument.Current.DocumentNumber)
        Assert.Same(cash.dtpCashDate, ReportContext.ActiveDocument.Current.DocumentDate)
        Assert.Same(cash.DetailGrid.Rows, ReportContext.ActiveDocument.Current.Rows)
    End Sub

    <Theory>
    <InlineData("150", "btnSave")>
    <InlineData("80", "btnSavePrint")>
    <InlineData("150", "btnClose")>
    Public Sub NoSlipOpensForAPlainSaveTooLittleCashOrAClosedTender(cash As String, button As String)
        SavedSale(cash, button)

        Assert.Empty(Application.OpenForms.OfType(Of frmPrintSlip)())
    End Sub
End Class
