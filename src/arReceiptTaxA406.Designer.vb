<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptTaxA406
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        _sourceIndex = Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.Current.SourceIndex)
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
#Region "ActiveReports Designer generated code"
    Private WithEvents PageHeaderBand As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailBand As DataDynamics.ActiveReports.Detail
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPayCheque As DataDynamics.ActiveReports.Label
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape4 As DataDynamics.ActiveReports.Shape
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents Shape5 As DataDynamics.ActiveReports.Shape
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVat As DataDynamics.ActiveReports.Label
    Friend WithEvents Label43 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label

#End Region

    Private _invoiceNumber As Integer
    Private _runningTotal As Double
    Private _lineIndex As Integer
    Private _sourceIndex As Integer

    Friend WithEvents txtCodeProduct As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrestationTitleProduct As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescriptionProduct As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPat As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtINPE As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRestDocNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAdherent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInsName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientAdd1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientAdd2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientZip As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalDelta As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalOutOfDelta As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalPercOOP As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalPercOOPDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalSubTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalTotalHT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalTVA As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalTotalDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalTotalCheque As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalTotalTTC As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalTotalNet As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalTVAHT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalTTCTVA As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalTVATaux As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalTVATTC As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFinalCheque As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLigneInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldAmt As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldMinus As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldTaxes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldRevCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldRefer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldServiceDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtInvoiceNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtGrossAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtTax1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtTax2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtFooter As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LblDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents TxtNote1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtNote2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LblExtra1 As DataDynamics.ActiveReports.Label
    Friend WithEvents LblExtra2 As DataDynamics.ActiveReports.Label
    Friend WithEvents LblPaid As DataDynamics.ActiveReports.Label
    Friend WithEvents TxtPaidAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LblHeader As DataDynamics.ActiveReports.Label
    Friend WithEvents LblTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents LblNature As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReference As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReceiptTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblClientName As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReferenceValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCivility As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientAddress2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientZipCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressOther As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientCountry As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPaymentDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptDate As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderBand = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailBand = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.txtClientInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txtFax = New DataDynamics.ActiveReports.TextBox()
        Me.txtPat = New DataDynamics.ActiveReports.TextBox()
        Me.txtTel = New DataDynamics.ActiveReports.TextBox()
        Me.txtINPE = New DataDynamics.ActiveReports.TextBox()
        Me.txtRestDocNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtAdherent = New DataDynamics.ActiveReports.TextBox()
        Me.txtInsName = New DataDynamics.ActiveReports.TextBox()
        Me.txtGroupNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientAdd1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientAdd2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientZip = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientCity = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalDelta = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalOutOfDelta = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalPercOOP = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalPercOOPDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalSubTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalTotalHT = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalTVA = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalTotalDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalTotalCheque = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalTotalTTC = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalTotalNet = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalTVAHT = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalTTCTVA = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalTVATaux = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalTVATTC = New DataDynamics.ActiveReports.TextBox()
        Me.txtFinalCheque = New DataDynamics.ActiveReports.TextBox()
        Me.txtLigneInfo = New DataDynamics.ActiveReports.TextBox()
        Me.TxtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCodeProduct = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrestationTitleProduct = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescriptionProduct = New DataDynamics.ActiveReports.TextBox()
        Me.lblReference = New DataDynamics.ActiveReports.Label()
        Me.txtReceiptTitle = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyId = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientName = New DataDynamics.ActiveReports.TextBox()
        Me.lblClientName = New DataDynamics.ActiveReports.Label()
        Me.txtReferenceValue = New DataDynamics.ActiveReports.TextBox()
        Me.txtCivility = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientAddress2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientZipCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressOther = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientCountry = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptDate = New DataDynamics.ActiveReports.TextBox()
        Me.lblPaymentDate = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptDate = New DataDynamics.ActiveReports.Label()
        Me.fldDescription = New DataDynamics.ActiveReports.TextBox()
        Me.fldAmt = New DataDynamics.ActiveReports.TextBox()
        Me.fldMinus = New DataDynamics.ActiveReports.TextBox()
        Me.fldTaxes = New DataDynamics.ActiveReports.TextBox()
        Me.fldRevCode = New DataDynamics.ActiveReports.TextBox()
        Me.fldRefer = New DataDynamics.ActiveReports.TextBox()
        Me.fldServiceDate = New DataDynamics.ActiveReports.TextBox()
        Me.fldTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemark = New DataDynamics.ActiveReports.TextBox()
        Me.TxtInvoiceNumber = New DataDynamics.ActiveReports.TextBox()
        Me.TxtGrossAmount = New DataDynamics.ActiveReports.TextBox()
        Me.TxtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.TxtTax1 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtTax2 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.TxtFooter = New DataDynamics.ActiveReports.TextBox()
        Me.LblDescription = New DataDynamics.ActiveReports.Label()
        Me.TxtNote1 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtNote2 = New DataDynamics.ActiveReports.TextBox()
        Me.LblExtra1 = New DataDynamics.ActiveReports.Label()
        Me.LblExtra2 = New DataDynamics.ActiveReports.Label()
        Me.LblPaid = New DataDynamics.ActiveReports.Label()
        Me.TxtPaidAmount = New DataDynamics.ActiveReports.TextBox()
        Me.LblHeader = New DataDynamics.ActiveReports.Label()
        Me.LblTitle = New DataDynamics.ActiveReports.Label()
        Me.LblNature = New DataDynamics.ActiveReports.Label()
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtClientInfo, Me.txtFax, Me.txtPat, Me.txtTel, Me.txtINPE, Me.txtRestDocNo, Me.txtAdherent, Me.txtInsName, Me.txtGroupNo, Me.txtClientAdd1, Me.txtClientAdd2, Me.txtClientZip, Me.txtClientCity, Me.txtFinalDelta, Me.txtFinalOutOfDelta, Me.txtFinalTotal, Me.txtFinalPercOOP, Me.txtFinalPercOOPDiscount, Me.txtFinalSubTotal, Me.txtFinalTotalHT, Me.txtFinalTVA, Me.txtFinalTotalDiscount, Me.txtFinalTotalCheque, Me.txtFinalTotalTTC, Me.txtFinalTotalNet, Me.txtFinalTVAHT, Me.txtFinalTTCTVA, Me.txtFinalTVATaux, Me.txtFinalTVATTC, Me.txtFinalCheque, Me.txtLigneInfo, Me.TxtAmountInWords, Me.txtAddress, Me.txtCodeProduct, Me.txtPrestationTitleProduct, Me.txtDescriptionProduct, Me.lblReference, Me.txtReceiptTitle, Me.picLogo, Me.txtCompanyName, Me.txtCompanyContact, Me.txtCompanyId, Me.txtClientName, Me.lblClientName, Me.txtReferenceValue, Me.txtCivility, Me.txtClientAddress, Me.txtClientAddress2, Me.txtClientZipCode, Me.txtAddressOther, Me.txtClientCountry, Me.txtPaymentDate, Me.txtReceiptDate, Me.lblPaymentDate, Me.lblReceiptDate})
        Me.PageHeaderBand.Height = 4.18!
        Me.PageHeaderBand.Name = "PageHeaderBand"
        Me.txtClientInfo.Name = "txtClientInfo"
        Me.txtClientInfo.Left = 0.00!
        Me.txtClientInfo.Top = 0.00!
        Me.txtClientInfo.Width = 2.40!
        Me.txtClientInfo.Height = 0.2!
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Left = 2.50!
        Me.txtFax.Top = 0.00!
        Me.txtFax.Width = 2.40!
        Me.txtFax.Height = 0.2!
        Me.txtPat.Name = "txtPat"
        Me.txtPat.Left = 5.00!
        Me.txtPat.Top = 0.00!
        Me.txtPat.Width = 2.40!
        Me.txtPat.Height = 0.2!
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Left = 0.00!
        Me.txtTel.Top = 0.22!
        Me.txtTel.Width = 2.40!
        Me.txtTel.Height = 0.2!
        Me.txtINPE.Name = "txtINPE"
        Me.txtINPE.Left = 2.50!
        Me.txtINPE.Top = 0.22!
        Me.txtINPE.Width = 2.40!
        Me.txtINPE.Height = 0.2!
        Me.txtRestDocNo.Name = "txtRestDocNo"
        Me.txtRestDocNo.Left = 5.00!
        Me.txtRestDocNo.Top = 0.22!
        Me.txtRestDocNo.Width = 2.40!
        Me.txtRestDocNo.Height = 0.2!
        Me.txtAdherent.Name = "txtAdherent"
        Me.txtAdherent.Left = 0.00!
        Me.txtAdherent.Top = 0.44!
        Me.txtAdherent.Width = 2.40!
        Me.txtAdherent.Height = 0.2!
        Me.txtInsName.Name = "txtInsName"
        Me.txtInsName.Left = 2.50!
        Me.txtInsName.Top = 0.44!
        Me.txtInsName.Width = 2.40!
        Me.txtInsName.Height = 0.2!
        Me.txtGroupNo.Name = "txtGroupNo"
        Me.txtGroupNo.Left = 5.00!
        Me.txtGroupNo.Top = 0.44!
        Me.txtGroupNo.Width = 2.40!
        Me.txtGroupNo.Height = 0.2!
        Me.txtClientAdd1.Name = "txtClientAdd1"
        Me.txtClientAdd1.Left = 0.00!
        Me.txtClientAdd1.Top = 0.66!
        Me.txtClientAdd1.Width = 2.40!
        Me.txtClientAdd1.Height = 0.2!
        Me.txtClientAdd2.Name = "txtClientAdd2"
        Me.txtClientAdd2.Left = 2.50!
        Me.txtClientAdd2.Top = 0.66!
        Me.txtClientAdd2.Width = 2.40!
        Me.txtClientAdd2.Height = 0.2!
        Me.txtClientZip.Name = "txtClientZip"
        Me.txtClientZip.Left = 5.00!
        Me.txtClientZip.Top = 0.66!
        Me.txtClientZip.Width = 2.40!
        Me.txtClientZip.Height = 0.2!
        Me.txtClientCity.Name = "txtClientCity"
        Me.txtClientCity.Left = 0.00!
        Me.txtClientCity.Top = 0.88!
        Me.txtClientCity.Width = 2.40!
        Me.txtClientCity.Height = 0.2!
        Me.txtFinalDelta.Name = "txtFinalDelta"
        Me.txtFinalDelta.Left = 2.50!
        Me.txtFinalDelta.Top = 0.88!
        Me.txtFinalDelta.Width = 2.40!
        Me.txtFinalDelta.Height = 0.2!
        Me.txtFinalOutOfDelta.Name = "txtFinalOutOfDelta"
        Me.txtFinalOutOfDelta.Left = 5.00!
        Me.txtFinalOutOfDelta.Top = 0.88!
        Me.txtFinalOutOfDelta.Width = 2.40!
        Me.txtFinalOutOfDelta.Height = 0.2!
        Me.txtFinalTotal.Name = "txtFinalTotal"
        Me.txtFinalTotal.Left = 0.00!
        Me.txtFinalTotal.Top = 1.10!
        Me.txtFinalTotal.Width = 2.40!
        Me.txtFinalTotal.Height = 0.2!
        Me.txtFinalPercOOP.Name = "txtFinalPercOOP"
        Me.txtFinalPercOOP.Left = 2.50!
        Me.txtFinalPercOOP.Top = 1.10!
        Me.txtFinalPercOOP.Width = 2.40!
        Me.txtFinalPercOOP.Height = 0.2!
        Me.txtFinalPercOOPDiscount.Name = "txtFinalPercOOPDiscount"
        Me.txtFinalPercOOPDiscount.Left = 5.00!
        Me.txtFinalPercOOPDiscount.Top = 1.10!
        Me.txtFinalPercOOPDiscount.Width = 2.40!
        Me.txtFinalPercOOPDiscount.Height = 0.2!
        Me.txtFinalSubTotal.Name = "txtFinalSubTotal"
        Me.txtFinalSubTotal.Left = 0.00!
        Me.txtFinalSubTotal.Top = 1.32!
        Me.txtFinalSubTotal.Width = 2.40!
        Me.txtFinalSubTotal.Height = 0.2!
        Me.txtFinalTotalHT.Name = "txtFinalTotalHT"
        Me.txtFinalTotalHT.Left = 2.50!
        Me.txtFinalTotalHT.Top = 1.32!
        Me.txtFinalTotalHT.Width = 2.40!
        Me.txtFinalTotalHT.Height = 0.2!
        Me.txtFinalTVA.Name = "txtFinalTVA"
        Me.txtFinalTVA.Left = 5.00!
        Me.txtFinalTVA.Top = 1.32!
        Me.txtFinalTVA.Width = 2.40!
        Me.txtFinalTVA.Height = 0.2!
        Me.txtFinalTotalDiscount.Name = "txtFinalTotalDiscount"
        Me.txtFinalTotalDiscount.Left = 0.00!
        Me.txtFinalTotalDiscount.Top = 1.54!
        Me.txtFinalTotalDiscount.Width = 2.40!
        Me.txtFinalTotalDiscount.Height = 0.2!
        Me.txtFinalTotalCheque.Name = "txtFinalTotalCheque"
        Me.txtFinalTotalCheque.Left = 2.50!
        Me.txtFinalTotalCheque.Top = 1.54!
        Me.txtFinalTotalCheque.Width = 2.40!
        Me.txtFinalTotalCheque.Height = 0.2!
        Me.txtFinalTotalTTC.Name = "txtFinalTotalTTC"
        Me.txtFinalTotalTTC.Left = 5.00!
        Me.txtFinalTotalTTC.Top = 1.54!
        Me.txtFinalTotalTTC.Width = 2.40!
        Me.txtFinalTotalTTC.Height = 0.2!
        Me.txtFinalTotalNet.Name = "txtFinalTotalNet"
        Me.txtFinalTotalNet.Left = 0.00!
        Me.txtFinalTotalNet.Top = 1.76!
        Me.txtFinalTotalNet.Width = 2.40!
        Me.txtFinalTotalNet.Height = 0.2!
        Me.txtFinalTVAHT.Name = "txtFinalTVAHT"
        Me.txtFinalTVAHT.Left = 2.50!
        Me.txtFinalTVAHT.Top = 1.76!
        Me.txtFinalTVAHT.Width = 2.40!
        Me.txtFinalTVAHT.Height = 0.2!
        Me.txtFinalTTCTVA.Name = "txtFinalTTCTVA"
        Me.txtFinalTTCTVA.Left = 5.00!
        Me.txtFinalTTCTVA.Top = 1.76!
        Me.txtFinalTTCTVA.Width = 2.40!
        Me.txtFinalTTCTVA.Height = 0.2!
        Me.txtFinalTVATaux.Name = "txtFinalTVATaux"
        Me.txtFinalTVATaux.Left = 0.00!
        Me.txtFinalTVATaux.Top = 1.98!
        Me.txtFinalTVATaux.Width = 2.40!
        Me.txtFinalTVATaux.Height = 0.2!
        Me.txtFinalTVATTC.Name = "txtFinalTVATTC"
        Me.txtFinalTVATTC.Left = 2.50!
        Me.txtFinalTVATTC.Top = 1.98!
        Me.txtFinalTVATTC.Width = 2.40!
        Me.txtFinalTVATTC.Height = 0.2!
        Me.txtFinalCheque.Name = "txtFinalCheque"
        Me.txtFinalCheque.Left = 5.00!
        Me.txtFinalCheque.Top = 1.98!
        Me.txtFinalCheque.Width = 2.40!
        Me.txtFinalCheque.Height = 0.2!
        Me.txtLigneInfo.Name = "txtLigneInfo"
        Me.txtLigneInfo.Left = 0.00!
        Me.txtLigneInfo.Top = 2.20!
        Me.txtLigneInfo.Width = 2.40!
        Me.txtLigneInfo.Height = 0.2!
        Me.TxtAmountInWords.Name = "TxtAmountInWords"
        Me.TxtAmountInWords.Left = 2.50!
        Me.TxtAmountInWords.Top = 2.20!
        Me.TxtAmountInWords.Width = 2.40!
        Me.TxtAmountInWords.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 5.00!
        Me.txtAddress.Top = 2.20!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.txtCodeProduct.Name = "txtCodeProduct"
        Me.txtCodeProduct.Left = 0.00!
        Me.txtCodeProduct.Top = 2.42!
        Me.txtCodeProduct.Width = 2.40!
        Me.txtCodeProduct.Height = 0.2!
        Me.txtPrestationTitleProduct.Name = "txtPrestationTitleProduct"
        Me.txtPrestationTitleProduct.Left = 2.50!
        Me.txtPrestationTitleProduct.Top = 2.42!
        Me.txtPrestationTitleProduct.Width = 2.40!
        Me.txtPrestationTitleProduct.Height = 0.2!
        Me.txtDescriptionProduct.Name = "txtDescriptionProduct"
        Me.txtDescriptionProduct.Left = 5.00!
        Me.txtDescriptionProduct.Top = 2.42!
        Me.txtDescriptionProduct.Width = 2.40!
        Me.txtDescriptionProduct.Height = 0.2!
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Left = 0.00!
        Me.lblReference.Top = 2.64!
        Me.lblReference.Width = 2.40!
        Me.lblReference.Height = 0.2!
        Me.txtReceiptTitle.Name = "txtReceiptTitle"
        Me.txtReceiptTitle.Left = 2.50!
        Me.txtReceiptTitle.Top = 2.64!
        Me.txtReceiptTitle.Width = 2.40!
        Me.txtReceiptTitle.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 5.00!
        Me.picLogo.Top = 2.64!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 0.00!
        Me.txtCompanyName.Top = 2.86!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtCompanyContact.Name = "txtCompanyContact"
        Me.txtCompanyContact.Left = 2.50!
        Me.txtCompanyContact.Top = 2.86!
        Me.txtCompanyContact.Width = 2.40!
        Me.txtCompanyContact.Height = 0.2!
        Me.txtCompanyId.Name = "txtCompanyId"
        Me.txtCompanyId.Left = 5.00!
        Me.txtCompanyId.Top = 2.86!
        Me.txtCompanyId.Width = 2.40!
        Me.txtCompanyId.Height = 0.2!
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Left = 0.00!
        Me.txtClientName.Top = 3.08!
        Me.txtClientName.Width = 2.40!
        Me.txtClientName.Height = 0.2!
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Left = 2.50!
        Me.lblClientName.Top = 3.08!
        Me.lblClientName.Width = 2.40!
        Me.lblClientName.Height = 0.2!
        Me.txtReferenceValue.Name = "txtReferenceValue"
        Me.txtReferenceValue.Left = 5.00!
        Me.txtReferenceValue.Top = 3.08!
        Me.txtReferenceValue.Width = 2.40!
        Me.txtReferenceValue.Height = 0.2!
        Me.txtCivility.Name = "txtCivility"
        Me.txtCivility.Left = 0.00!
        Me.txtCivility.Top = 3.30!
        Me.txtCivility.Width = 2.40!
        Me.txtCivility.Height = 0.2!
        Me.txtClientAddress.Name = "txtClientAddress"
        Me.txtClientAddress.Left = 2.50!
        Me.txtClientAddress.Top = 3.30!
        Me.txtClientAddress.Width = 2.40!
        Me.txtClientAddress.Height = 0.2!
        Me.txtClientAddress2.Name = "txtClientAddress2"
        Me.txtClientAddress2.Left = 5.00!
        Me.txtClientAddress2.Top = 3.30!
        Me.txtClientAddress2.Width = 2.40!
        Me.txtClientAddress2.Height = 0.2!
        Me.txtClientZipCode.Name = "txtClientZipCode"
        Me.txtClientZipCode.Left = 0.00!
        Me.txtClientZipCode.Top = 3.52!
        Me.txtClientZipCode.Width = 2.40!
        Me.txtClientZipCode.Height = 0.2!
        Me.txtAddressOther.Name = "txtAddressOther"
        Me.txtAddressOther.Left = 2.50!
        Me.txtAddressOther.Top = 3.52!
        Me.txtAddressOther.Width = 2.40!
        Me.txtAddressOther.Height = 0.2!
        Me.txtClientCountry.Name = "txtClientCountry"
        Me.txtClientCountry.Left = 5.00!
        Me.txtClientCountry.Top = 3.52!
        Me.txtClientCountry.Width = 2.40!
        Me.txtClientCountry.Height = 0.2!
        Me.txtPaymentDate.Name = "txtPaymentDate"
        Me.txtPaymentDate.Left = 0.00!
        Me.txtPaymentDate.Top = 3.74!
        Me.txtPaymentDate.Width = 2.40!
        Me.txtPaymentDate.Height = 0.2!
        Me.txtReceiptDate.Name = "txtReceiptDate"
        Me.txtReceiptDate.Left = 2.50!
        Me.txtReceiptDate.Top = 3.74!
        Me.txtReceiptDate.Width = 2.40!
        Me.txtReceiptDate.Height = 0.2!
        Me.lblPaymentDate.Name = "lblPaymentDate"
        Me.lblPaymentDate.Left = 5.00!
        Me.lblPaymentDate.Top = 3.74!
        Me.lblPaymentDate.Width = 2.40!
        Me.lblPaymentDate.Height = 0.2!
        Me.lblReceiptDate.Name = "lblReceiptDate"
        Me.lblReceiptDate.Left = 0.00!
        Me.lblReceiptDate.Top = 3.96!
        Me.lblReceiptDate.Width = 2.40!
        Me.lblReceiptDate.Height = 0.2!
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.fldDescription, Me.fldAmt, Me.fldMinus, Me.fldTaxes, Me.fldRevCode, Me.fldRefer, Me.fldServiceDate, Me.fldTotal})
        Me.DetailBand.Height = 0.66!
        Me.DetailBand.Name = "DetailBand"
        Me.fldDescription.Name = "fldDescription"
        Me.fldDescription.Left = 0.00!
        Me.fldDescription.Top = 0.00!
        Me.fldDescription.Width = 2.40!
        Me.fldDescription.Height = 0.2!
        Me.fldAmt.Name = "fldAmt"
        Me.fldAmt.Left = 2.50!
        Me.fldAmt.Top = 0.00!
        Me.fldAmt.Width = 2.40!
        Me.fldAmt.Height = 0.2!
        Me.fldMinus.Name = "fldMinus"
        Me.fldMinus.Left = 5.00!
        Me.fldMinus.Top = 0.00!
        Me.fldMinus.Width = 2.40!
        Me.fldMinus.Height = 0.2!
        Me.fldTaxes.Name = "fldTaxes"
        Me.fldTaxes.Left = 0.00!
        Me.fldTaxes.Top = 0.22!
        Me.fldTaxes.Width = 2.40!
        Me.fldTaxes.Height = 0.2!
        Me.fldRevCode.Name = "fldRevCode"
        Me.fldRevCode.Left = 2.50!
        Me.fldRevCode.Top = 0.22!
        Me.fldRevCode.Width = 2.40!
        Me.fldRevCode.Height = 0.2!
        Me.fldRefer.Name = "fldRefer"
        Me.fldRefer.Left = 5.00!
        Me.fldRefer.Top = 0.22!
        Me.fldRefer.Width = 2.40!
        Me.fldRefer.Height = 0.2!
        Me.fldServiceDate.Name = "fldServiceDate"
        Me.fldServiceDate.Left = 0.00!
        Me.fldServiceDate.Top = 0.44!
        Me.fldServiceDate.Width = 2.40!
        Me.fldServiceDate.Height = 0.2!
        Me.fldTotal.Name = "fldTotal"
        Me.fldTotal.Left = 2.50!
        Me.fldTotal.Top = 0.44!
        Me.fldTotal.Width = 2.40!
        Me.fldTotal.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDiscount, Me.txtRemark, Me.TxtInvoiceNumber, Me.TxtGrossAmount, Me.TxtNetAmount, Me.TxtTax1, Me.TxtTax2, Me.TxtTotal, Me.TxtFooter, Me.LblDescription, Me.TxtNote1, Me.TxtNote2, Me.LblExtra1, Me.LblExtra2, Me.LblPaid, Me.TxtPaidAmount, Me.LblHeader, Me.LblTitle, Me.LblNature})
        Me.PageFooter1.Height = 1.54!
        Me.PageFooter1.Name = "PageFooter1"
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Left = 2.50!
        Me.txtRemark.Top = 0.00!
        Me.txtRemark.Width = 2.40!
        Me.txtRemark.Height = 0.2!
        Me.TxtInvoiceNumber.Name = "TxtInvoiceNumber"
        Me.TxtInvoiceNumber.Left = 5.00!
        Me.TxtInvoiceNumber.Top = 0.00!
        Me.TxtInvoiceNumber.Width = 2.40!
        Me.TxtInvoiceNumber.Height = 0.2!
        Me.TxtGrossAmount.Name = "TxtGrossAmount"
        Me.TxtGrossAmount.Left = 0.00!
        Me.TxtGrossAmount.Top = 0.22!
        Me.TxtGrossAmount.Width = 2.40!
        Me.TxtGrossAmount.Height = 0.2!
        Me.TxtNetAmount.Name = "TxtNetAmount"
        Me.TxtNetAmount.Left = 2.50!
        Me.TxtNetAmount.Top = 0.22!
        Me.TxtNetAmount.Width = 2.40!
        Me.TxtNetAmount.Height = 0.2!
        Me.TxtTax1.Name = "TxtTax1"
        Me.TxtTax1.Left = 5.00!
        Me.TxtTax1.Top = 0.22!
        Me.TxtTax1.Width = 2.40!
        Me.TxtTax1.Height = 0.2!
        Me.TxtTax2.Name = "TxtTax2"
        Me.TxtTax2.Left = 0.00!
        Me.TxtTax2.Top = 0.44!
        Me.TxtTax2.Width = 2.40!
        Me.TxtTax2.Height = 0.2!
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.Left = 2.50!
        Me.TxtTotal.Top = 0.44!
        Me.TxtTotal.Width = 2.40!
        Me.TxtTotal.Height = 0.2!
        Me.TxtFooter.Name = "TxtFooter"
        Me.TxtFooter.Left = 5.00!
        Me.TxtFooter.Top = 0.44!
        Me.TxtFooter.Width = 2.40!
        Me.TxtFooter.Height = 0.2!
        Me.LblDescription.Name = "LblDescription"
        Me.LblDescription.Left = 0.00!
        Me.LblDescription.Top = 0.66!
        Me.LblDescription.Width = 2.40!
        Me.LblDescription.Height = 0.2!
        Me.TxtNote1.Name = "TxtNote1"
        Me.TxtNote1.Left = 2.50!
        Me.TxtNote1.Top = 0.66!
        Me.TxtNote1.Width = 2.40!
        Me.TxtNote1.Height = 0.2!
        Me.TxtNote2.Name = "TxtNote2"
        Me.TxtNote2.Left = 5.00!
        Me.TxtNote2.Top = 0.66!
        Me.TxtNote2.Width = 2.40!
        Me.TxtNote2.Height = 0.2!
        Me.LblExtra1.Name = "LblExtra1"
        Me.LblExtra1.Left = 0.00!
        Me.LblExtra1.Top = 0.88!
        Me.LblExtra1.Width = 2.40!
        Me.LblExtra1.Height = 0.2!
        Me.LblExtra2.Name = "LblExtra2"
        Me.LblExtra2.Left = 2.50!
        Me.LblExtra2.Top = 0.88!
        Me.LblExtra2.Width = 2.40!
        Me.LblExtra2.Height = 0.2!
        Me.LblPaid.Name = "LblPaid"
        Me.LblPaid.Left = 5.00!
        Me.LblPaid.Top = 0.88!
        Me.LblPaid.Width = 2.40!
        Me.LblPaid.Height = 0.2!
        Me.TxtPaidAmount.Name = "TxtPaidAmount"
        Me.TxtPaidAmount.Left = 0.00!
        Me.TxtPaidAmount.Top = 1.10!
        Me.TxtPaidAmount.Width = 2.40!
        Me.TxtPaidAmount.Height = 0.2!
        Me.LblHeader.Name = "LblHeader"
        Me.LblHeader.Left = 2.50!
        Me.LblHeader.Top = 1.10!
        Me.LblHeader.Width = 2.40!
        Me.LblHeader.Height = 0.2!
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Left = 5.00!
        Me.LblTitle.Top = 1.10!
        Me.LblTitle.Width = 2.40!
        Me.LblTitle.Height = 0.2!
        Me.LblNature.Name = "LblNature"
        Me.LblNature.Left = 0.00!
        Me.LblNature.Top = 1.32!
        Me.LblNature.Width = 2.40!
        Me.LblNature.Height = 0.2!
        Me.Sections.Add(Me.PageHeaderBand)
        Me.Sections.Add(Me.DetailBand)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
