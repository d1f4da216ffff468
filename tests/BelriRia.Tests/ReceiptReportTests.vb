Imports System.IO
Imports System.Windows.Forms
Imports Support

''' <summary>
''' The invoice window's print button in front of the receipt reports: what it refuses to print,
''' the layout that the receipt settings pick and the settings each layout reads, and the layered
''' receipts that the print margin window previews.
''' </summary>
<Collection("DatabaseModule")>
Public Class ReceiptReportTests
    Implements IDisposable

    Private ReadOnly _path As String = WindowActions.DatabaseCopy()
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

    ''' <summary>
    ''' The invoice window's print under the settings record's paper and copy layout, several copies
    ''' on one page, and the number a new invoice gets, whose first two characters the receipt
    ''' numbers share; what stopped the print.
    ''' </summary>
    Private Shared Function PrintWith(paperSize As Integer, copies As Integer, ByRef invoice As frmInvoiceDetail) As Exception
        RecordStore.Product.PrintSize = paperSize
        RecordStore.Product.DefaultPrtCopies = copies
        RecordStore.Product.ReceiptMultiCopy = ClsEnum.Yes
        RecordStore.Product.NextInvoiceNo = 2601
        Dim shown As frmInvoiceDetail = OpenInvoice()
        invoice = shown
        shown._invoiceIdTextBox.Text = "2605"
        Return Record.Exception(Sub() shown.PrintButton.PerformClick())
    End Function

    <Theory>
    <InlineData(0, 0, GetType(arReceiptNormal))>
    <InlineData(1, 1, GetType(arReceiptA4))>
    <InlineData(3, 3, GetType(arReceiptTaxA5))>
    Public Sub PrintRunsTheReceiptLayoutOfTheSettings(paperSize As Integer, copies As Integer, layout As Type)
        Dim invoice As frmInvoiceDetail = Nothing
        ' The layout runs until its first hidden number stops it (an array sized from the hidden
        ' table), so the viewer is not reached here; what ran is the layout the settings pick,
        ' for the invoice window as the document printed.
        Dim stopped As Exception = PrintWith(paperSize, copies, invoice)

        Dim ranIn As String = stopped.StackTrace.Split(ChrW(10)).First(Function(frame) frame.Contains(" at BelriRia."))
        Assert.Contains(" at " & layout.FullName & ".", ranIn)
        Assert.Same(invoice, ReportContext.ActiveDocument.Current)
        invoice.Dispose()
    End Sub

    ''' <summary>
    ''' The normal receipts on A4 paper get past the names they read the invoice window and the
    ''' settings by (the normal-1 one hands out a record for each line of the invoice) to the
    ''' company's address, where an array sized from the hidden table stops them.
    ''' </summary>
    <Theory>
    <InlineData(0, "arReceiptNormal.PopulateReceiptFields")>
    <InlineData(5, "arReceiptNormal1.Detail_Format")>
    <InlineData(7, "arReceiptNormal3.OnReportStart2")>
    Public Sub TheNormalReceiptsGetPastTheirNamesToTheCompanyAddress(copies As Integer, stopsIn As String)
        OpenInvoice()._dataGridView.Rows.Add()
        Dim invoice As frmInvoiceDetail = Nothing
        Dim stopped As Exception = PrintWith(0, copies, invoice)

        Assert.IsType(Of IndexOutOfRangeException)(stopped)
        Assert.Contains("at BelriRia." & stopsIn, stopped.StackTrace)
        invoice.Dispose()
    End Sub

    <Theory>
    <InlineData(0, 6, "rsHeaderInvoice")>
    <InlineData(0, 7, "SelectedIndex")>
    <InlineData(1, 5, "rowReportTemplate")>
    <InlineData(1, 6, "ReportTypeName")>
    <InlineData(1, 6, "ValueText")>
    <InlineData(1, 7, "SettingInvoice")>
    <InlineData(1, 10, "PaperKind")>
    <InlineData(1, 11, "ShowValue")>
    Public Sub EachLayoutReadsItsPrintSettingsFromTheSettingsRecord(paperSize As Integer, copies As Integer, setting As String)
        Dim invoice As frmInvoiceDetail = Nothing
        ' Each layout goes on until a hidden value or a later name stops it; the setting it reads
        ' first (the paper as a number where the normal-3 receipt takes a list's index) is found.
        Dim stopped As Exception = PrintWith(paperSize, copies, invoice)

        Assert.DoesNotContain("'" & setting & "'", stopped.Message)
        invoice.Dispose()
    End Sub

    ''' <summary>
    ''' The A405 receipt as Print runs it, and the A408 one, which no paper size of Print reaches, run
    ''' as Print runs its siblings: each reads the company's address layout switch, its paper and its
    ''' line limit, and goes on to the company's address, whose parts array has a hidden size.
    ''' </summary>
    <Fact>
    Public Sub TheA405AndA408ReceiptsGoOnToTheCompanyAddress()
        Dim invoice As frmInvoiceDetail = Nothing
        ' The company's receipt note, which the A408 receipt prints, as an empty settings column gives it.
        RecordStore.Product.ReceiptNote = ""
        Dim a405 As Exception = PrintWith(1, 9, invoice)
        Dim a408 As Exception = Record.Exception(Sub() Call New arReceiptA408().RptSet(invoice, "1"))

        Assert.IsType(Of IndexOutOfRangeException)(a405)
        Assert.IsType(Of IndexOutOfRangeException)(a408)
        invoice.Dispose()
    End Sub

    ''' <summary>
    ''' The 5-layer and 6-layer receipts as the print margin window builds them for the invoice window
    ''' (whose Load stops at its tax-code query before it lists them to choose from): the 5-layer one
    ''' takes its paper size from the invoice window's box, the 6-layer one its printer bin from the
    ''' settings and its lines from the invoice grid, and each goes on to its fields, where a hidden
    ''' array size stops it.
    ''' </summary>
    <Fact>
    Public Sub TheLayeredReceiptsGetPastThePaperSizeAndThePrinterBinToTheirFields()
        Dim invoice As frmInvoiceDetail = OpenInvoice()
        invoice._dataGridView.Rows.Add()
        invoice._dataGridView.Rows.Add()

        Dim fiveLayer As Exception = Record.Exception(Sub() Call New arReceiptForm5Layer().Run())
        Dim sixLayer As Exception = Record.Exception(Sub() Call New arReceiptForm6Layer().Run())

        Assert.Contains("at BelriRia.arReceiptForm5Layer.BindInvoiceDetailFields", fiveLayer.StackTrace)
        Assert.Contains("at BelriRia.arReceiptForm6Layer.FormatDetailSection", sixLayer.StackTrace)
        invoice.Dispose()
    End Sub

    ''' <summary>
    ''' The tax receipts of the point-of-sale paper sizes read the settings record and the invoice
    ''' window (the document printed) late-bound; each goes past those names to its first array
    ''' that the hidden table sizes.
    ''' </summary>
    <Theory>
    <InlineData(3, 7, GetType(arReceiptTaxA401))>
    <InlineData(3, 9, GetType(arReceiptTaxA403))>
    <InlineData(3, 10, GetType(arReceiptTaxA404))>
    <InlineData(4, 1, GetType(arReceiptTaxA406))>
    <InlineData(4, 5, GetType(arReceiptTaxA407))>
    <InlineData(4, 6, GetType(arReceiptTaxA408))>
    <InlineData(4, 7, GetType(arReceiptTaxA409))>
    <InlineData(4, 8, GetType(arReceiptTaxA410))>
    Public Sub TheTaxReceiptsGoPastTheNamesTheyReadToAHiddenArraySize(paperSize As Integer, copies As Integer, layout As Type)
        Dim invoice As frmInvoiceDetail = Nothing
        Dim stopped As Exception = PrintWith(paperSize, copies, invoice)

        Assert.IsType(Of IndexOutOfRangeException)(stopped)
        Assert.Contains(" at " & layout.FullName & ".", stopped.StackTrace.Split(ChrW(10)).First(Function(frame) frame.Contains(" at BelriRia.")))
        invoice.Dispose()
    End Sub

    ''' <summary>
    ''' The A407 and A409 receipts, with the invoice window's title boxes ticked, print the title
    ''' typed there for the third document type, as for the types after it.
    ''' </summary>
    <Fact>
    Public Sub TheThirdDocumentTypePrintsTheTypedTitle()
        Dim invoice As frmInvoiceDetail = OpenInvoice()
        invoice.cmbInvoiceType.Items.AddRange({"Invoice", "Receipt", "Delivery note"})
        Record.Exception(Sub() invoice.cmbInvoiceType.SelectedIndex = 2)
        invoice.chkTaxInvoice.Checked = True
        invoice._headerBillOneCheckBox.Checked = True
        invoice._headerInvoiceTextBox.Text = "Delivery note"
        ' The invoice window sets itself as the document printed before it builds a receipt.
        ReportContext.ActiveDocument.Current = invoice
        Dim a407 As New arReceiptTaxA407()
        Dim a409 As New arReceiptTaxA409()

        Record.Exception(Sub() a407.Run())
        Record.Exception(Sub() a409.Run())

        Assert.Equal("Delivery note", a407.lblDocTitle.Text)
        Assert.Equal("Delivery note", a409.lblTitle.Text)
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
