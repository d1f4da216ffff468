Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The invoice window's print button in front of the receipt reports: what it refuses to print,
''' and the layout that the receipt settings pick.
''' </summary>
<Collection("DatabaseModule")>
Public Class ReceiptReportTests
    Implements IDisposable

    Private ReadOnly _path As String = Path.GetTempFileName()
    ' The windows' Load handlers read hidden strings and raise errors; a message loop's handler
    ' reports them and the window stays open.
    Private ReadOnly _onError As Threading.ThreadExceptionEventHandler = Sub(s, e) Return
    Private ReadOnly _settings As RecordStore.ProductRecord = RecordStore.Product

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
        AddHandler Application.ThreadException, _onError
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RecordStore.Product = _settings
        Global.BelriRia.My.MyProject.Forms.frmInvoiceDetail = Nothing
        Global.BelriRia.My.MyProject.Forms.frmInvoiceMain = Nothing
        RemoveHandler Application.ThreadException, _onError
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    ''' <summary>The invoice window as the program opens it, its default instance, which the receipts read.</summary>
    Private Shared Function OpenInvoice() As frmInvoiceDetail
        Dim invoice As frmInvoiceDetail = Global.BelriRia.My.MyProject.Forms.frmInvoiceDetail
        invoice.Show()
        Return invoice
    End Function

    <Theory>
    <InlineData(0, 0, GetType(arReceiptNormal))>
    <InlineData(1, 1, GetType(arReceiptA4))>
    <InlineData(3, 3, GetType(arReceiptTaxA5))>
    Public Sub PrintRunsTheReceiptLayoutOfTheSettings(paperSize As Integer, copies As Integer, layout As Type)
        ' The settings record: the paper, the copy layout, several copies on one page, and the
        ' number a new invoice gets, whose first two characters the receipt numbers share.
        RecordStore.Product.PrintSize = paperSize
        RecordStore.Product.DefaultPrtCopies = copies
        RecordStore.Product.ReceiptMultiCopy = ClsEnum.Yes
        RecordStore.Product.NextInvoiceNo = 2601
        Dim invoice As frmInvoiceDetail = OpenInvoice()
        invoice._invoiceIdTextBox.Text = "2605"

        ' The layout runs until its first hidden number stops it (an array sized from the hidden
        ' table), so the viewer is not reached here; what ran is the layout the settings pick,
        ' for the invoice window as the document printed.
        Dim stopped As Exception = Record.Exception(Sub() invoice.PrintButton.PerformClick())

        Dim ranIn As String = stopped.StackTrace.Split(ChrW(10)).First(Function(frame) frame.Contains(" at BelriRia."))
        Assert.Contains(" at " & layout.FullName & ".", ranIn)
        Assert.Same(invoice, ReportContext.ActiveDocument.Current)
        invoice.Dispose()
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("2501")>
    Public Sub AReceiptNumberOutsideTheSeriesPrintsNothingAndSaysSo(number As String)
        RecordStore.Product.ReceiptMultiCopy = ClsEnum.Yes
        RecordStore.Product.NextInvoiceNo = 2601
        Dim invoice As frmInvoiceDetail = OpenInvoice()
        invoice._invoiceIdTextBox.Text = number

        Using answers As New ModalAnswers()
            invoice.PrintButton.PerformClick()
            Assert.Single(answers.Shown)
        End Using
        Assert.NotSame(invoice._printTabItem, invoice._invoiceTabs.SelectedTab)
        Assert.Null(invoice._viewerOne.Document)
        invoice.Dispose()
    End Sub
End Class
