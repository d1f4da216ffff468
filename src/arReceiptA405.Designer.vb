<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptA405
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents imgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
    Friend WithEvents Label21 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerId As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
    Friend WithEvents Label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceId As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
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
    Friend WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents lblCustomerTaxId As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBusinessTaxId As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents BarcodeInvoiceId As DataDynamics.ActiveReports.Barcode
    Friend WithEvents pageNoReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblCondition As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape4 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape

    Private _pageNumber As Integer
    Private _sumAmount As Double
    Private _rowCount As Integer
    Private _reportCode As Integer
    Private _pageCount As Integer = Global.Support.RowCountReader.GetLimit(Global.Support.ReportContext.ActiveDocument.Current.Value)

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ReceiptField1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField25 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField26 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptField9 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReceiptHeaderBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAddressNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBalance As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDueDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooter As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderLine1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderLine2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptNumber As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVatRate As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picSecondLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtAddressBlock As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeposit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOrderReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPONumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptSubtitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReferenceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSalesman As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtShipTo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTerms As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtWithholding As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailSection = New DataDynamics.ActiveReports.Detail()
        Me.PageFooterSection = New DataDynamics.ActiveReports.PageFooter()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptNumberBox = New DataDynamics.ActiveReports.TextBox()
        Me.PaymentMethodBox = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTotalBox = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptNoteBox = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField1 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField10 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField11 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField12 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField13 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField14 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField15 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField16 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField17 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField18 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField19 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField2 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField20 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField21 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField22 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField23 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField24 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField25 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField26 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField3 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField4 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField5 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField6 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField7 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField8 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptField9 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptHeaderBox = New DataDynamics.ActiveReports.TextBox()
        Me.lblBalance = New DataDynamics.ActiveReports.Label()
        Me.lblFooter = New DataDynamics.ActiveReports.Label()
        Me.lblHeaderLine1 = New DataDynamics.ActiveReports.Label()
        Me.lblHeaderLine2 = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptNumber = New DataDynamics.ActiveReports.Label()
        Me.lblVatRate = New DataDynamics.ActiveReports.Label()
        Me.picSecondLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtCustomer = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeposit = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtWithholding = New DataDynamics.ActiveReports.TextBox()
        Me.lblAddressNote = New DataDynamics.ActiveReports.Label()
        Me.lblDueDate = New DataDynamics.ActiveReports.Label()
        Me.lblInvoiceDate = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtAddressBlock = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryName = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtOrderReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtPONumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptSubtitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtReferenceNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.txtSalesman = New DataDynamics.ActiveReports.TextBox()
        Me.txtShipTo = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtTerms = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeaderSection
        '
        Me.PageHeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAmount, Me.txtDiscount, Me.ReceiptNumberBox, Me.PaymentMethodBox, Me.ReceiptTotalBox, Me.ReceiptNoteBox, Me.ReceiptField1, Me.ReceiptField10, Me.ReceiptField11, Me.ReceiptField12, Me.ReceiptField13, Me.ReceiptField14, Me.ReceiptField15, Me.ReceiptField16, Me.ReceiptField17, Me.ReceiptField18, Me.ReceiptField19, Me.ReceiptField2, Me.ReceiptField20, Me.ReceiptField21, Me.ReceiptField22, Me.ReceiptField23, Me.ReceiptField24, Me.ReceiptField25, Me.ReceiptField26, Me.ReceiptField3, Me.ReceiptField4, Me.ReceiptField5, Me.ReceiptField6, Me.ReceiptField7, Me.ReceiptField8, Me.ReceiptField9, Me.ReceiptHeaderBox, Me.lblBalance, Me.lblFooter, Me.lblHeaderLine1, Me.lblHeaderLine2, Me.lblReceiptNumber, Me.lblVatRate, Me.picSecondLogo, Me.txtCustomer, Me.txtDeposit, Me.txtNetAmount, Me.txtNotes, Me.txtReference, Me.txtTotal, Me.txtTotalInWords, Me.txtWithholding})
        Me.PageHeaderSection.Height = 3.57!
        Me.PageHeaderSection.Name = "PageHeaderSection"
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 0.00!
        Me.txtAmount.Top = 0.00!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 2.50!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.ReceiptNumberBox.Name = "ReceiptNumberBox"
        Me.ReceiptNumberBox.Left = 5.00!
        Me.ReceiptNumberBox.Top = 0.00!
        Me.ReceiptNumberBox.Width = 2.40!
        Me.ReceiptNumberBox.Height = 0.2!
        Me.PaymentMethodBox.Name = "PaymentMethodBox"
        Me.PaymentMethodBox.Left = 0.00!
        Me.PaymentMethodBox.Top = 0.22!
        Me.PaymentMethodBox.Width = 2.40!
        Me.PaymentMethodBox.Height = 0.2!
        Me.ReceiptTotalBox.Name = "ReceiptTotalBox"
        Me.ReceiptTotalBox.Left = 2.50!
        Me.ReceiptTotalBox.Top = 0.22!
        Me.ReceiptTotalBox.Width = 2.40!
        Me.ReceiptTotalBox.Height = 0.2!
        Me.ReceiptNoteBox.Name = "ReceiptNoteBox"
        Me.ReceiptNoteBox.Left = 5.00!
        Me.ReceiptNoteBox.Top = 0.22!
        Me.ReceiptNoteBox.Width = 2.40!
        Me.ReceiptNoteBox.Height = 0.2!
        Me.ReceiptField1.Name = "ReceiptField1"
        Me.ReceiptField1.Left = 0.00!
        Me.ReceiptField1.Top = 0.44!
        Me.ReceiptField1.Width = 2.40!
        Me.ReceiptField1.Height = 0.2!
        Me.ReceiptField10.Name = "ReceiptField10"
        Me.ReceiptField10.Left = 2.50!
        Me.ReceiptField10.Top = 0.44!
        Me.ReceiptField10.Width = 2.40!
        Me.ReceiptField10.Height = 0.2!
        Me.ReceiptField11.Name = "ReceiptField11"
        Me.ReceiptField11.Left = 5.00!
        Me.ReceiptField11.Top = 0.44!
        Me.ReceiptField11.Width = 2.40!
        Me.ReceiptField11.Height = 0.2!
        Me.ReceiptField12.Name = "ReceiptField12"
        Me.ReceiptField12.Left = 0.00!
        Me.ReceiptField12.Top = 0.66!
        Me.ReceiptField12.Width = 2.40!
        Me.ReceiptField12.Height = 0.2!
        Me.ReceiptField13.Name = "ReceiptField13"
        Me.ReceiptField13.Left = 2.50!
        Me.ReceiptField13.Top = 0.66!
        Me.ReceiptField13.Width = 2.40!
        Me.ReceiptField13.Height = 0.2!
        Me.ReceiptField14.Name = "ReceiptField14"
        Me.ReceiptField14.Left = 5.00!
        Me.ReceiptField14.Top = 0.66!
        Me.ReceiptField14.Width = 2.40!
        Me.ReceiptField14.Height = 0.2!
        Me.ReceiptField15.Name = "ReceiptField15"
        Me.ReceiptField15.Left = 0.00!
        Me.ReceiptField15.Top = 0.88!
        Me.ReceiptField15.Width = 2.40!
        Me.ReceiptField15.Height = 0.2!
        Me.ReceiptField16.Name = "ReceiptField16"
        Me.ReceiptField16.Left = 2.50!
        Me.ReceiptField16.Top = 0.88!
        Me.ReceiptField16.Width = 2.40!
        Me.ReceiptField16.Height = 0.2!
        Me.ReceiptField17.Name = "ReceiptField17"
        Me.ReceiptField17.Left = 5.00!
        Me.ReceiptField17.Top = 0.88!
        Me.ReceiptField17.Width = 2.40!
        Me.ReceiptField17.Height = 0.2!
        Me.ReceiptField18.Name = "ReceiptField18"
        Me.ReceiptField18.Left = 0.00!
        Me.ReceiptField18.Top = 1.10!
        Me.ReceiptField18.Width = 2.40!
        Me.ReceiptField18.Height = 0.2!
        Me.ReceiptField19.Name = "ReceiptField19"
        Me.ReceiptField19.Left = 2.50!
        Me.ReceiptField19.Top = 1.10!
        Me.ReceiptField19.Width = 2.40!
        Me.ReceiptField19.Height = 0.2!
        Me.ReceiptField2.Name = "ReceiptField2"
        Me.ReceiptField2.Left = 5.00!
        Me.ReceiptField2.Top = 1.10!
        Me.ReceiptField2.Width = 2.40!
        Me.ReceiptField2.Height = 0.2!
        Me.ReceiptField20.Name = "ReceiptField20"
        Me.ReceiptField20.Left = 0.00!
        Me.ReceiptField20.Top = 1.32!
        Me.ReceiptField20.Width = 2.40!
        Me.ReceiptField20.Height = 0.2!
        Me.ReceiptField21.Name = "ReceiptField21"
        Me.ReceiptField21.Left = 2.50!
        Me.ReceiptField21.Top = 1.32!
        Me.ReceiptField21.Width = 2.40!
        Me.ReceiptField21.Height = 0.2!
        Me.ReceiptField22.Name = "ReceiptField22"
        Me.ReceiptField22.Left = 5.00!
        Me.ReceiptField22.Top = 1.32!
        Me.ReceiptField22.Width = 2.40!
        Me.ReceiptField22.Height = 0.2!
        Me.ReceiptField23.Name = "ReceiptField23"
        Me.ReceiptField23.Left = 0.00!
        Me.ReceiptField23.Top = 1.54!
        Me.ReceiptField23.Width = 2.40!
        Me.ReceiptField23.Height = 0.2!
        Me.ReceiptField24.Name = "ReceiptField24"
        Me.ReceiptField24.Left = 2.50!
        Me.ReceiptField24.Top = 1.54!
        Me.ReceiptField24.Width = 2.40!
        Me.ReceiptField24.Height = 0.2!
        Me.ReceiptField25.Name = "ReceiptField25"
        Me.ReceiptField25.Left = 5.00!
        Me.ReceiptField25.Top = 1.54!
        Me.ReceiptField25.Width = 2.40!
        Me.ReceiptField25.Height = 0.2!
        Me.ReceiptField26.Name = "ReceiptField26"
        Me.ReceiptField26.Left = 0.00!
        Me.ReceiptField26.Top = 1.76!
        Me.ReceiptField26.Width = 2.40!
        Me.ReceiptField26.Height = 0.2!
        Me.ReceiptField3.Name = "ReceiptField3"
        Me.ReceiptField3.Left = 2.50!
        Me.ReceiptField3.Top = 1.76!
        Me.ReceiptField3.Width = 2.40!
        Me.ReceiptField3.Height = 0.2!
        Me.ReceiptField4.Name = "ReceiptField4"
        Me.ReceiptField4.Left = 5.00!
        Me.ReceiptField4.Top = 1.76!
        Me.ReceiptField4.Width = 2.40!
        Me.ReceiptField4.Height = 0.2!
        Me.ReceiptField5.Name = "ReceiptField5"
        Me.ReceiptField5.Left = 0.00!
        Me.ReceiptField5.Top = 1.98!
        Me.ReceiptField5.Width = 2.40!
        Me.ReceiptField5.Height = 0.2!
        Me.ReceiptField6.Name = "ReceiptField6"
        Me.ReceiptField6.Left = 2.50!
        Me.ReceiptField6.Top = 1.98!
        Me.ReceiptField6.Width = 2.40!
        Me.ReceiptField6.Height = 0.2!
        Me.ReceiptField7.Name = "ReceiptField7"
        Me.ReceiptField7.Left = 5.00!
        Me.ReceiptField7.Top = 1.98!
        Me.ReceiptField7.Width = 2.40!
        Me.ReceiptField7.Height = 0.2!
        Me.ReceiptField8.Name = "ReceiptField8"
        Me.ReceiptField8.Left = 0.00!
        Me.ReceiptField8.Top = 2.20!
        Me.ReceiptField8.Width = 2.40!
        Me.ReceiptField8.Height = 0.2!
        Me.ReceiptField9.Name = "ReceiptField9"
        Me.ReceiptField9.Left = 2.50!
        Me.ReceiptField9.Top = 2.20!
        Me.ReceiptField9.Width = 2.40!
        Me.ReceiptField9.Height = 0.2!
        Me.ReceiptHeaderBox.Name = "ReceiptHeaderBox"
        Me.ReceiptHeaderBox.Left = 5.00!
        Me.ReceiptHeaderBox.Top = 2.20!
        Me.ReceiptHeaderBox.Width = 2.40!
        Me.ReceiptHeaderBox.Height = 0.2!
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Left = 0.00!
        Me.lblBalance.Top = 2.42!
        Me.lblBalance.Width = 2.40!
        Me.lblBalance.Height = 0.2!
        Me.lblFooter.Name = "lblFooter"
        Me.lblFooter.Left = 2.50!
        Me.lblFooter.Top = 2.42!
        Me.lblFooter.Width = 2.40!
        Me.lblFooter.Height = 0.2!
        Me.lblHeaderLine1.Name = "lblHeaderLine1"
        Me.lblHeaderLine1.Left = 5.00!
        Me.lblHeaderLine1.Top = 2.42!
        Me.lblHeaderLine1.Width = 2.40!
        Me.lblHeaderLine1.Height = 0.2!
        Me.lblHeaderLine2.Name = "lblHeaderLine2"
        Me.lblHeaderLine2.Left = 0.00!
        Me.lblHeaderLine2.Top = 2.64!
        Me.lblHeaderLine2.Width = 2.40!
        Me.lblHeaderLine2.Height = 0.2!
        Me.lblReceiptNumber.Name = "lblReceiptNumber"
        Me.lblReceiptNumber.Left = 2.50!
        Me.lblReceiptNumber.Top = 2.64!
        Me.lblReceiptNumber.Width = 2.40!
        Me.lblReceiptNumber.Height = 0.2!
        Me.lblVatRate.Name = "lblVatRate"
        Me.lblVatRate.Left = 5.00!
        Me.lblVatRate.Top = 2.64!
        Me.lblVatRate.Width = 2.40!
        Me.lblVatRate.Height = 0.2!
        Me.picSecondLogo.Name = "picSecondLogo"
        Me.picSecondLogo.Left = 0.00!
        Me.picSecondLogo.Top = 2.86!
        Me.picSecondLogo.Width = 2.40!
        Me.picSecondLogo.Height = 0.2!
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Left = 2.50!
        Me.txtCustomer.Top = 2.86!
        Me.txtCustomer.Width = 2.40!
        Me.txtCustomer.Height = 0.2!
        Me.txtDeposit.Name = "txtDeposit"
        Me.txtDeposit.Left = 5.00!
        Me.txtDeposit.Top = 2.86!
        Me.txtDeposit.Width = 2.40!
        Me.txtDeposit.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 0.00!
        Me.txtNetAmount.Top = 3.08!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Left = 2.50!
        Me.txtNotes.Top = 3.08!
        Me.txtNotes.Width = 2.40!
        Me.txtNotes.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 5.00!
        Me.txtReference.Top = 3.08!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 0.00!
        Me.txtTotal.Top = 3.30!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.2!
        Me.txtTotalInWords.Name = "txtTotalInWords"
        Me.txtTotalInWords.Left = 2.50!
        Me.txtTotalInWords.Top = 3.30!
        Me.txtTotalInWords.Width = 2.40!
        Me.txtTotalInWords.Height = 0.2!
        Me.txtWithholding.Name = "txtWithholding"
        Me.txtWithholding.Left = 5.00!
        Me.txtWithholding.Top = 3.30!
        Me.txtWithholding.Width = 2.40!
        Me.txtWithholding.Height = 0.2!
        '
        'DetailSection
        '
        Me.DetailSection.Height = 0.25!
        Me.DetailSection.Name = "DetailSection"
        '
        'PageFooterSection
        '
        Me.PageFooterSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblAddressNote, Me.lblDueDate, Me.lblInvoiceDate, Me.picLogo, Me.txtAddressBlock, Me.txtCompanyContact, Me.txtCompanyName, Me.txtContact, Me.txtCustomerAddress, Me.txtCustomerName, Me.txtDeliveryName, Me.txtDueDate, Me.txtInvoiceDate, Me.txtInvoiceNo, Me.txtOrderReference, Me.txtPONumber, Me.txtReceiptSubtitle, Me.txtReceiptTitle, Me.txtReferenceNo, Me.txtRemarks, Me.txtSalesman, Me.txtShipTo, Me.txtTaxNumber, Me.txtTerms})
        Me.PageFooterSection.Height = 1.81!
        Me.PageFooterSection.Name = "PageFooterSection"
        Me.lblAddressNote.Name = "lblAddressNote"
        Me.lblAddressNote.Left = 0.00!
        Me.lblAddressNote.Top = 0.00!
        Me.lblAddressNote.Width = 2.40!
        Me.lblAddressNote.Height = 0.2!
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Left = 2.50!
        Me.lblDueDate.Top = 0.00!
        Me.lblDueDate.Width = 2.40!
        Me.lblDueDate.Height = 0.2!
        Me.lblInvoiceDate.Name = "lblInvoiceDate"
        Me.lblInvoiceDate.Left = 5.00!
        Me.lblInvoiceDate.Top = 0.00!
        Me.lblInvoiceDate.Width = 2.40!
        Me.lblInvoiceDate.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 0.22!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtAddressBlock.Name = "txtAddressBlock"
        Me.txtAddressBlock.Left = 2.50!
        Me.txtAddressBlock.Top = 0.22!
        Me.txtAddressBlock.Width = 2.40!
        Me.txtAddressBlock.Height = 0.2!
        Me.txtCompanyContact.Name = "txtCompanyContact"
        Me.txtCompanyContact.Left = 5.00!
        Me.txtCompanyContact.Top = 0.22!
        Me.txtCompanyContact.Width = 2.40!
        Me.txtCompanyContact.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 0.00!
        Me.txtCompanyName.Top = 0.44!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Left = 2.50!
        Me.txtContact.Top = 0.44!
        Me.txtContact.Width = 2.40!
        Me.txtContact.Height = 0.2!
        Me.txtCustomerAddress.Name = "txtCustomerAddress"
        Me.txtCustomerAddress.Left = 5.00!
        Me.txtCustomerAddress.Top = 0.44!
        Me.txtCustomerAddress.Width = 2.40!
        Me.txtCustomerAddress.Height = 0.2!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 0.00!
        Me.txtCustomerName.Top = 0.66!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.2!
        Me.txtDeliveryName.Name = "txtDeliveryName"
        Me.txtDeliveryName.Left = 2.50!
        Me.txtDeliveryName.Top = 0.66!
        Me.txtDeliveryName.Width = 2.40!
        Me.txtDeliveryName.Height = 0.2!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 5.00!
        Me.txtDueDate.Top = 0.66!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.2!
        Me.txtInvoiceDate.Name = "txtInvoiceDate"
        Me.txtInvoiceDate.Left = 0.00!
        Me.txtInvoiceDate.Top = 0.88!
        Me.txtInvoiceDate.Width = 2.40!
        Me.txtInvoiceDate.Height = 0.2!
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Left = 2.50!
        Me.txtInvoiceNo.Top = 0.88!
        Me.txtInvoiceNo.Width = 2.40!
        Me.txtInvoiceNo.Height = 0.2!
        Me.txtOrderReference.Name = "txtOrderReference"
        Me.txtOrderReference.Left = 5.00!
        Me.txtOrderReference.Top = 0.88!
        Me.txtOrderReference.Width = 2.40!
        Me.txtOrderReference.Height = 0.2!
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Left = 0.00!
        Me.txtPONumber.Top = 1.10!
        Me.txtPONumber.Width = 2.40!
        Me.txtPONumber.Height = 0.2!
        Me.txtReceiptSubtitle.Name = "txtReceiptSubtitle"
        Me.txtReceiptSubtitle.Left = 2.50!
        Me.txtReceiptSubtitle.Top = 1.10!
        Me.txtReceiptSubtitle.Width = 2.40!
        Me.txtReceiptSubtitle.Height = 0.2!
        Me.txtReceiptTitle.Name = "txtReceiptTitle"
        Me.txtReceiptTitle.Left = 5.00!
        Me.txtReceiptTitle.Top = 1.10!
        Me.txtReceiptTitle.Width = 2.40!
        Me.txtReceiptTitle.Height = 0.2!
        Me.txtReferenceNo.Name = "txtReferenceNo"
        Me.txtReferenceNo.Left = 0.00!
        Me.txtReferenceNo.Top = 1.32!
        Me.txtReferenceNo.Width = 2.40!
        Me.txtReferenceNo.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 2.50!
        Me.txtRemarks.Top = 1.32!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.txtSalesman.Name = "txtSalesman"
        Me.txtSalesman.Left = 5.00!
        Me.txtSalesman.Top = 1.32!
        Me.txtSalesman.Width = 2.40!
        Me.txtSalesman.Height = 0.2!
        Me.txtShipTo.Name = "txtShipTo"
        Me.txtShipTo.Left = 0.00!
        Me.txtShipTo.Top = 1.54!
        Me.txtShipTo.Width = 2.40!
        Me.txtShipTo.Height = 0.2!
        Me.txtTaxNumber.Name = "txtTaxNumber"
        Me.txtTaxNumber.Left = 2.50!
        Me.txtTaxNumber.Top = 1.54!
        Me.txtTaxNumber.Width = 2.40!
        Me.txtTaxNumber.Height = 0.2!
        Me.txtTerms.Name = "txtTerms"
        Me.txtTerms.Left = 5.00!
        Me.txtTerms.Top = 1.54!
        Me.txtTerms.Width = 2.40!
        Me.txtTerms.Height = 0.2!
        Me.Sections.Add(Me.PageHeaderSection)
        Me.Sections.Add(Me.DetailSection)
        Me.Sections.Add(Me.PageFooterSection)
    End Sub
End Class
