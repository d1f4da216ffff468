Imports System.IO
Imports DataDynamics.ActiveReports.Export.Pdf

''' <summary>
''' The A5 label report run over the products typed into the barcode window's label list, and
''' its PDF export; the quotation's and the receipt's notes as their sections fill them.
''' </summary>
Public Class ReportTests
    Implements IDisposable

    Private ReadOnly _path As String = Path.GetTempFileName()
    Private ReadOnly _form As frmBarcodeMain = Global.BelriRia.My.MyProject.Forms.frmBarcodeMain

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.BelriRia.My.MyProject.Forms.frmBarcodeMain = Nothing
        File.Delete(_path)
    End Sub

    <Fact>
    Public Sub A5LabelsExportToPdfWithEachCopysValues()
        ' The label list is the grid that the user fills in, one product a row.
        For Each name As String In {"Code", "Name", "Price", "Qty"}
            _form.listBarcode.Columns.Add(name, name)
        Next
        _form.listBarcode.AllowUserToAddRows = False
        _form.listBarcode.Rows.Add("8850001", "Green Tea", "25.5", "2")
        _form.listBarcode.Rows.Add("8850002", "Jasmine Rice", "120", "1")
        _form.BeginA5ComboBox.Items.Add("1")
        _form.BeginA5ComboBox.SelectedIndex = 0

        Dim report As New arBarcodeHorseA5()
        report.Run()
        Call New PdfExport().Export(report.Document, _path)

        ' The labels' text is written as PDF text: one label per copy, then the fetch loop ends.
        Dim pdf As String = File.ReadAllText(_path, Text.Encoding.GetEncoding(28591))
        Assert.Equal(2, CountOf(pdf, "(Green Tea) Tj"))
        Assert.Equal(1, CountOf(pdf, "(Jasmine Rice) Tj"))
        Assert.Equal(1, CountOf(pdf, "(120.00) Tj"))
    End Sub

    ''' <summary>Runs a report's handler as its section or start event runs it.</summary>
    Private Shared Sub RunHandler(ByVal report As Object, ByVal handler As String)
        report.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(report, New Object() {Nothing, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub QuotationPrintsTheSecondNoteWhenTheFirstIsEmpty()
        Dim product As Support.RecordStore.ProductRecord = Support.RecordStore.Product
        Dim defaults As Support.RecordStore.DefaultsRecord = Support.RecordStore.Defaults
        Support.RecordStore.Product.Notes = ""
        Support.RecordStore.Product.Notes2 = "Goods stay ours until paid"
        Support.RecordStore.Defaults.PrintNotification = True
        Dim quotation As New arQuotationA402()
        Try
            RunHandler(quotation, "PopulateQuotationFields")
            Assert.Equal("Goods stay ours until paid", quotation.txtEntNoteFirstLine.Text)
        Finally
            Support.RecordStore.Product = product
            Support.RecordStore.Defaults = defaults
        End Try
    End Sub

    <Fact>
    Public Sub ReceiptPrintsAnEmptyNarrationAsBlank()
        Dim invoice As frmInvoiceDetail = Global.BelriRia.My.MyProject.Forms.frmInvoiceDetail
        invoice._chkPrintMoney.Checked = False
        invoice.chkNarration.Checked = True
        invoice.txtNarration.Text = ""
        Dim receipt As New arReceiptA4()
        receipt.txtReceiptId.Text = "7"
        RunHandler(receipt, "OnPageFooterFormat")
        Assert.Equal("", receipt.txtNarration.Text)
        Global.BelriRia.My.MyProject.Forms.frmInvoiceDetail = Nothing
    End Sub

    ''' <summary>Runs a report's handler as its section runs it; what stopped it, if anything.</summary>
    Private Shared Function HandlerStop(ByVal report As Object, ByVal handler As String) As Exception
        Dim stopped As Exception = Record.Exception(Sub() RunHandler(report, handler))
        Return If(stopped Is Nothing, Nothing, stopped.InnerException)
    End Function

    ''' <summary>
    ''' A new invoice window as the receipts read it, its default instance, with amounts shown, the
    ''' first VAT type and the given totals.
    ''' </summary>
    Private Shared Function NewInvoice(ByVal total As String, ByVal vat As String, ByVal net As String) As frmInvoiceDetail
        Global.BelriRia.My.MyProject.Forms.frmInvoiceDetail = Nothing
        Dim invoice As frmInvoiceDetail = Global.BelriRia.My.MyProject.Forms.frmInvoiceDetail
        invoice._chkPrintMoney.Checked = True
        invoice.cmbVatType.Items.Add("VAT")
        invoice.cmbVatType.SelectedIndex = 0
        invoice._grandTotalTextBox.Text = total
        invoice._vatTextBox.Text = vat
        invoice._netTotalTextBox.Text = net
        Return invoice
    End Function

    ''' <summary>A report's text box by its name.</summary>
    Private Shared Function Box(ByVal report As Object, ByVal name As String) As DataDynamics.ActiveReports.TextBox
        Return report.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(report)
    End Function

    ''' <summary>
    ''' The receipts with amounts shown, for an invoice whose discount, deposit, adjustment, paid and
    ''' credit boxes are left empty: each reads them as zero and goes on to its balance.
    ''' </summary>
    <Theory>
    <InlineData(GetType(arReceiptA403), "ReportStart", "txtReference", "txtBalance")>
    <InlineData(GetType(arReceiptA4), "OnPageFooterFormat", "txtReceiptId", "txtBalance")>
    <InlineData(GetType(arReceiptA404), "FillReceiptFields", "txtINV_NUMBER", "txtPaymentTotal_SUM")>
    <InlineData(GetType(arReceiptNormal3), "OnPageHeaderFormat", "txtReceiptNo", "txtBalance")>
    Public Sub ReceiptReadsEmptyAmountBoxesAsZero(layout As Type, handler As String, numberField As String, balanceField As String)
        NewInvoice("1000.00", "0.00", "1000.00")
        Dim receipt As Object = Activator.CreateInstance(layout)
        Box(receipt, numberField).Text = "7"

        Dim stopped As Exception = HandlerStop(receipt, handler)

        Assert.IsNotType(Of InvalidCastException)(stopped)
        Assert.Equal("1000", Box(receipt, balanceField).Text)
        Global.BelriRia.My.MyProject.Forms.frmInvoiceDetail = Nothing
    End Sub

    <Fact>
    Public Sub ReceiptWithTheFirstVatTypePrintsTheInvoiceTotal()
        Dim invoice As frmInvoiceDetail = NewInvoice("1150.00", "150.00", "1000.00")
        invoice._discountTextBox.Text = "0.00"
        invoice._signMoneyTextBox.Text = "0.00"
        Dim receipt As New arReceiptA4()
        receipt.txtReceiptId.Text = "7"

        HandlerStop(receipt, "OnPageFooterFormat")

        Assert.Equal("1150", receipt.txtTotalAmount.Text)
        Assert.Equal("1000", receipt.txtNetAmount.Text)
        Global.BelriRia.My.MyProject.Forms.frmInvoiceDetail = Nothing
    End Sub

    <Fact>
    Public Sub ReceiptWithTheSecondVatTypePrintsTheInvoiceAmounts()
        Dim invoice As frmInvoiceDetail = NewInvoice("1150.00", "150.00", "1000.00")
        invoice.cmbVatType.Items.Add("VAT included")
        invoice.cmbVatType.SelectedIndex = 1
        Dim receipt As New arReceiptA4()
        receipt.txtReceiptId.Text = "7"

        Assert.IsNotType(Of InvalidCastException)(HandlerStop(receipt, "OnPageFooterFormat"))
        Assert.Equal("1150", receipt.txtTotalAmount.Text)
        Assert.Equal("1000", receipt.txtNetAmount.Text)
        Global.BelriRia.My.MyProject.Forms.frmInvoiceDetail = Nothing
    End Sub

    Private Shared Function CountOf(ByVal text As String, ByVal part As String) As Integer
        Return (text.Length - text.Replace(part, "").Length) \ part.Length
    End Function
End Class
