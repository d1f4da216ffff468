Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arReceiptTaxA403
	Inherits DataDynamics.ActiveReports.ActiveReport

	Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
	Friend WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
	Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
	Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
	Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
	Friend WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
	Friend WithEvents Detail1 As DataDynamics.ActiveReports.Detail
	Friend WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
	Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
	Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
	Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
	Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
	Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
	Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label39 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label31 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblPayCheque As DataDynamics.ActiveReports.Label
	Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
	Friend WithEvents Line35 As DataDynamics.ActiveReports.Line
	Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
	Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblPrintDatePaid As DataDynamics.ActiveReports.Label
	Friend WithEvents Label38 As DataDynamics.ActiveReports.Label
	Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
	Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
	Friend WithEvents txtBank As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtBankRef As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
	Friend WithEvents Label36 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtBankBranch As DataDynamics.ActiveReports.TextBox
	Friend WithEvents LineCheque As DataDynamics.ActiveReports.Line
	Friend WithEvents LineTransfer As DataDynamics.ActiveReports.Line
	Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
	Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
	Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
	Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
	Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
	Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
	Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
	Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Shape4 As DataDynamics.ActiveReports.Shape
	Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtBusinessPayee As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Shape5 As DataDynamics.ActiveReports.Shape
	Friend WithEvents lblVat As DataDynamics.ActiveReports.Label
	Friend WithEvents Label43 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label45 As DataDynamics.ActiveReports.Label

	Private _pageIndex As Integer
	Private _netTotalValue As Double
	Private _itemCount As Integer
	Private _pageLimit As Integer

	Private Shared _printPass As Integer

	Public Sub New()
		MyBase.New()
		_pageLimit = Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.Settings.LinesPerPage)
		InitializeComponent()
	End Sub
	Friend WithEvents txtLblPrintStatusData As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtAdditionalCopyText As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCopyType As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtLineNumber As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtProductCode As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtUnitPrice As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtLineTotal As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField01 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField02 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField03 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField04 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField05 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField06 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField07 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField08 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField09 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField10 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField11 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField12 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField13 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField14 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField15 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField16 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField17 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField18 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField19 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField20 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField21 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField22 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField23 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField24 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField25 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField26 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField27 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField28 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField29 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField30 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField31 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField32 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtField33 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblNotice As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCaption As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtReceiptNumber As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtWithholding As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtStamp As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtAmountPaid As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtObservation As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtWithholdingAmount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblCustomer As DataDynamics.ActiveReports.Label
	Friend WithEvents chkEspece As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents chkCBancaire As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents chkCheck As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents chkTraite As DataDynamics.ActiveReports.CheckBox
	Friend WithEvents txtChequeDate As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtChequeNumber As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblChequeDate As DataDynamics.ActiveReports.Label
	Friend WithEvents lblChequeNumber As DataDynamics.ActiveReports.Label
	Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
	Friend WithEvents picStamp As DataDynamics.ActiveReports.Picture
	Friend WithEvents lblBankAccount As DataDynamics.ActiveReports.Label
	Friend WithEvents lblTaxNumber As DataDynamics.ActiveReports.Label
	Friend WithEvents lblDateCopy As DataDynamics.ActiveReports.Label
	Friend WithEvents lblHeader As DataDynamics.ActiveReports.Label
	Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
	Friend WithEvents txtIssuer As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblNumber As DataDynamics.ActiveReports.Label
	Friend WithEvents lblNotes As DataDynamics.ActiveReports.Label
	Friend WithEvents txtPrintText As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCompanyInfo As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCompanyDetails As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCompanyFooter As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCustomerNameSmall As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtNotesData As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTaxNumberData As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCity As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtPhoneData As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtAddressInfo As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtProfessionData As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtProfession As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTaxOfficeData As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTaxOffice As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtIssueDate As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtIssueTime As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblIssueDate As DataDynamics.ActiveReports.Label
	Friend WithEvents lblIssueTime As DataDynamics.ActiveReports.Label

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
		Me.Detail1 = New DataDynamics.ActiveReports.Detail()
		Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
		Me.txtField01 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField02 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField03 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField04 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField05 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField06 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField07 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField08 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField09 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField10 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField11 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField12 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField13 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField14 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField15 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField16 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField17 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField18 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField19 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField20 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField21 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField22 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField23 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField24 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField25 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField26 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField27 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField28 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField29 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField30 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField31 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField32 = New DataDynamics.ActiveReports.TextBox()
		Me.txtField33 = New DataDynamics.ActiveReports.TextBox()
		Me.lblNotice = New DataDynamics.ActiveReports.Label()
		Me.txtCaption = New DataDynamics.ActiveReports.TextBox()
		Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
		Me.picLogo = New DataDynamics.ActiveReports.Picture()
		Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
		Me.txtLblPrintStatusData = New DataDynamics.ActiveReports.TextBox()
		Me.txtAdditionalCopyText = New DataDynamics.ActiveReports.TextBox()
		Me.txtCopyType = New DataDynamics.ActiveReports.TextBox()
		Me.lblNotes = New DataDynamics.ActiveReports.Label()
		Me.txtPrintText = New DataDynamics.ActiveReports.TextBox()
		Me.txtCompanyInfo = New DataDynamics.ActiveReports.TextBox()
		Me.txtCompanyDetails = New DataDynamics.ActiveReports.TextBox()
		Me.txtCompanyFooter = New DataDynamics.ActiveReports.TextBox()
		Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
		Me.txtCustomerNameSmall = New DataDynamics.ActiveReports.TextBox()
		Me.txtNotesData = New DataDynamics.ActiveReports.TextBox()
		Me.txtTaxNumberData = New DataDynamics.ActiveReports.TextBox()
		Me.txtCity = New DataDynamics.ActiveReports.TextBox()
		Me.txtPhoneData = New DataDynamics.ActiveReports.TextBox()
		Me.txtAddressInfo = New DataDynamics.ActiveReports.TextBox()
		Me.txtProfessionData = New DataDynamics.ActiveReports.TextBox()
		Me.txtProfession = New DataDynamics.ActiveReports.TextBox()
		Me.txtTaxOfficeData = New DataDynamics.ActiveReports.TextBox()
		Me.txtTaxOffice = New DataDynamics.ActiveReports.TextBox()
		Me.txtIssueDate = New DataDynamics.ActiveReports.TextBox()
		Me.txtIssueTime = New DataDynamics.ActiveReports.TextBox()
		Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox()
		Me.lblIssueDate = New DataDynamics.ActiveReports.Label()
		Me.lblIssueTime = New DataDynamics.ActiveReports.Label()
		Me.txtLineNumber = New DataDynamics.ActiveReports.TextBox()
		Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
		Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
		Me.txtProductCode = New DataDynamics.ActiveReports.TextBox()
		Me.txtUnitPrice = New DataDynamics.ActiveReports.TextBox()
		Me.txtTax = New DataDynamics.ActiveReports.TextBox()
		Me.txtLineTotal = New DataDynamics.ActiveReports.TextBox()
		Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
		Me.lblDate = New DataDynamics.ActiveReports.Label()
		Me.txtBank = New DataDynamics.ActiveReports.TextBox()
		Me.txtReceiptNumber = New DataDynamics.ActiveReports.TextBox()
		Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
		Me.txtWithholding = New DataDynamics.ActiveReports.TextBox()
		Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
		Me.txtStamp = New DataDynamics.ActiveReports.TextBox()
		Me.txtAmountPaid = New DataDynamics.ActiveReports.TextBox()
		Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
		Me.txtObservation = New DataDynamics.ActiveReports.TextBox()
		Me.txtWithholdingAmount = New DataDynamics.ActiveReports.TextBox()
		Me.lblCustomer = New DataDynamics.ActiveReports.Label()
		Me.chkEspece = New DataDynamics.ActiveReports.CheckBox()
		Me.chkCBancaire = New DataDynamics.ActiveReports.CheckBox()
		Me.chkCheck = New DataDynamics.ActiveReports.CheckBox()
		Me.chkTraite = New DataDynamics.ActiveReports.CheckBox()
		Me.txtChequeDate = New DataDynamics.ActiveReports.TextBox()
		Me.txtChequeNumber = New DataDynamics.ActiveReports.TextBox()
		Me.lblChequeDate = New DataDynamics.ActiveReports.Label()
		Me.lblChequeNumber = New DataDynamics.ActiveReports.Label()
		Me.picStamp = New DataDynamics.ActiveReports.Picture()
		Me.lblBankAccount = New DataDynamics.ActiveReports.Label()
		Me.lblTaxNumber = New DataDynamics.ActiveReports.Label()
		Me.lblDateCopy = New DataDynamics.ActiveReports.Label()
		Me.lblHeader = New DataDynamics.ActiveReports.Label()
		Me.lblTitle = New DataDynamics.ActiveReports.Label()
		Me.txtIssuer = New DataDynamics.ActiveReports.TextBox()
		Me.lblNumber = New DataDynamics.ActiveReports.Label()
		'
		'PageHeader1
		'
		Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtField01, Me.txtField02, Me.txtField03, Me.txtField04, Me.txtField05, Me.txtField06, Me.txtField07, Me.txtField08, Me.txtField09, Me.txtField10, Me.txtField11, Me.txtField12, Me.txtField13, Me.txtField14, Me.txtField15, Me.txtField16, Me.txtField17, Me.txtField18, Me.txtField19, Me.txtField20, Me.txtField21, Me.txtField22, Me.txtField23, Me.txtField24, Me.txtField25, Me.txtField26, Me.txtField27, Me.txtField28, Me.txtField29, Me.txtField30, Me.txtField31, Me.txtField32, Me.txtField33, Me.lblNotice, Me.txtCaption, Me.txtCompanyName, Me.picLogo, Me.txtAddress, Me.txtLblPrintStatusData, Me.txtAdditionalCopyText, Me.txtCopyType, Me.lblNotes, Me.txtPrintText, Me.txtCompanyInfo, Me.txtCompanyDetails, Me.txtCompanyFooter, Me.txtCustomerName, Me.txtCustomerNameSmall, Me.txtNotesData, Me.txtTaxNumberData, Me.txtCity, Me.txtPhoneData, Me.txtAddressInfo, Me.txtProfessionData, Me.txtProfession, Me.txtTaxOfficeData, Me.txtTaxOffice, Me.txtIssueDate, Me.txtIssueTime, Me.txtTotalAmount, Me.lblIssueDate, Me.lblIssueTime})
		Me.PageHeader1.Height = 4.62!
		Me.PageHeader1.Name = "PageHeader1"
		Me.txtField01.Name = "txtField01"
		Me.txtField01.Left = 0.00!
		Me.txtField01.Top = 0.00!
		Me.txtField01.Width = 2.40!
		Me.txtField01.Height = 0.2!
		Me.txtField02.Name = "txtField02"
		Me.txtField02.Left = 2.50!
		Me.txtField02.Top = 0.00!
		Me.txtField02.Width = 2.40!
		Me.txtField02.Height = 0.2!
		Me.txtField03.Name = "txtField03"
		Me.txtField03.Left = 5.00!
		Me.txtField03.Top = 0.00!
		Me.txtField03.Width = 2.40!
		Me.txtField03.Height = 0.2!
		Me.txtField04.Name = "txtField04"
		Me.txtField04.Left = 0.00!
		Me.txtField04.Top = 0.22!
		Me.txtField04.Width = 2.40!
		Me.txtField04.Height = 0.2!
		Me.txtField05.Name = "txtField05"
		Me.txtField05.Left = 2.50!
		Me.txtField05.Top = 0.22!
		Me.txtField05.Width = 2.40!
		Me.txtField05.Height = 0.2!
		Me.txtField06.Name = "txtField06"
		Me.txtField06.Left = 5.00!
		Me.txtField06.Top = 0.22!
		Me.txtField06.Width = 2.40!
		Me.txtField06.Height = 0.2!
		Me.txtField07.Name = "txtField07"
		Me.txtField07.Left = 0.00!
		Me.txtField07.Top = 0.44!
		Me.txtField07.Width = 2.40!
		Me.txtField07.Height = 0.2!
		Me.txtField08.Name = "txtField08"
		Me.txtField08.Left = 2.50!
		Me.txtField08.Top = 0.44!
		Me.txtField08.Width = 2.40!
		Me.txtField08.Height = 0.2!
		Me.txtField09.Name = "txtField09"
		Me.txtField09.Left = 5.00!
		Me.txtField09.Top = 0.44!
		Me.txtField09.Width = 2.40!
		Me.txtField09.Height = 0.2!
		Me.txtField10.Name = "txtField10"
		Me.txtField10.Left = 0.00!
		Me.txtField10.Top = 0.66!
		Me.txtField10.Width = 2.40!
		Me.txtField10.Height = 0.2!
		Me.txtField11.Name = "txtField11"
		Me.txtField11.Left = 2.50!
		Me.txtField11.Top = 0.66!
		Me.txtField11.Width = 2.40!
		Me.txtField11.Height = 0.2!
		Me.txtField12.Name = "txtField12"
		Me.txtField12.Left = 5.00!
		Me.txtField12.Top = 0.66!
		Me.txtField12.Width = 2.40!
		Me.txtField12.Height = 0.2!
		Me.txtField13.Name = "txtField13"
		Me.txtField13.Left = 0.00!
		Me.txtField13.Top = 0.88!
		Me.txtField13.Width = 2.40!
		Me.txtField13.Height = 0.2!
		Me.txtField14.Name = "txtField14"
		Me.txtField14.Left = 2.50!
		Me.txtField14.Top = 0.88!
		Me.txtField14.Width = 2.40!
		Me.txtField14.Height = 0.2!
		Me.txtField15.Name = "txtField15"
		Me.txtField15.Left = 5.00!
		Me.txtField15.Top = 0.88!
		Me.txtField15.Width = 2.40!
		Me.txtField15.Height = 0.2!
		Me.txtField16.Name = "txtField16"
		Me.txtField16.Left = 0.00!
		Me.txtField16.Top = 1.10!
		Me.txtField16.Width = 2.40!
		Me.txtField16.Height = 0.2!
		Me.txtField17.Name = "txtField17"
		Me.txtField17.Left = 2.50!
		Me.txtField17.Top = 1.10!
		Me.txtField17.Width = 2.40!
		Me.txtField17.Height = 0.2!
		Me.txtField18.Name = "txtField18"
		Me.txtField18.Left = 5.00!
		Me.txtField18.Top = 1.10!
		Me.txtField18.Width = 2.40!
		Me.txtField18.Height = 0.2!
		Me.txtField19.Name = "txtField19"
		Me.txtField19.Left = 0.00!
		Me.txtField19.Top = 1.32!
		Me.txtField19.Width = 2.40!
		Me.txtField19.Height = 0.2!
		Me.txtField20.Name = "txtField20"
		Me.txtField20.Left = 2.50!
		Me.txtField20.Top = 1.32!
		Me.txtField20.Width = 2.40!
		Me.txtField20.Height = 0.2!
		Me.txtField21.Name = "txtField21"
		Me.txtField21.Left = 5.00!
		Me.txtField21.Top = 1.32!
		Me.txtField21.Width = 2.40!
		Me.txtField21.Height = 0.2!
		Me.txtField22.Name = "txtField22"
		Me.txtField22.Left = 0.00!
		Me.txtField22.Top = 1.54!
		Me.txtField22.Width = 2.40!
		Me.txtField22.Height = 0.2!
		Me.txtField23.Name = "txtField23"
		Me.txtField23.Left = 2.50!
		Me.txtField23.Top = 1.54!
		Me.txtField23.Width = 2.40!
		Me.txtField23.Height = 0.2!
		Me.txtField24.Name = "txtField24"
		Me.txtField24.Left = 5.00!
		Me.txtField24.Top = 1.54!
		Me.txtField24.Width = 2.40!
		Me.txtField24.Height = 0.2!
		Me.txtField25.Name = "txtField25"
		Me.txtField25.Left = 0.00!
		Me.txtField25.Top = 1.76!
		Me.txtField25.Width = 2.40!
		Me.txtField25.Height = 0.2!
		Me.txtField26.Name = "txtField26"
		Me.txtField26.Left = 2.50!
		Me.txtField26.Top = 1.76!
		Me.txtField26.Width = 2.40!
		Me.txtField26.Height = 0.2!
		Me.txtField27.Name = "txtField27"
		Me.txtField27.Left = 5.00!
		Me.txtField27.Top = 1.76!
		Me.txtField27.Width = 2.40!
		Me.txtField27.Height = 0.2!
		Me.txtField28.Name = "txtField28"
		Me.txtField28.Left = 0.00!
		Me.txtField28.Top = 1.98!
		Me.txtField28.Width = 2.40!
		Me.txtField28.Height = 0.2!
		Me.txtField29.Name = "txtField29"
		Me.txtField29.Left = 2.50!
		Me.txtField29.Top = 1.98!
		Me.txtField29.Width = 2.40!
		Me.txtField29.Height = 0.2!
		Me.txtField30.Name = "txtField30"
		Me.txtField30.Left = 5.00!
		Me.txtField30.Top = 1.98!
		Me.txtField30.Width = 2.40!
		Me.txtField30.Height = 0.2!
		Me.txtField31.Name = "txtField31"
		Me.txtField31.Left = 0.00!
		Me.txtField31.Top = 2.20!
		Me.txtField31.Width = 2.40!
		Me.txtField31.Height = 0.2!
		Me.txtField32.Name = "txtField32"
		Me.txtField32.Left = 2.50!
		Me.txtField32.Top = 2.20!
		Me.txtField32.Width = 2.40!
		Me.txtField32.Height = 0.2!
		Me.txtField33.Name = "txtField33"
		Me.txtField33.Left = 5.00!
		Me.txtField33.Top = 2.20!
		Me.txtField33.Width = 2.40!
		Me.txtField33.Height = 0.2!
		Me.lblNotice.Name = "lblNotice"
		Me.lblNotice.Left = 0.00!
		Me.lblNotice.Top = 2.42!
		Me.lblNotice.Width = 2.40!
		Me.lblNotice.Height = 0.2!
		Me.txtCaption.Name = "txtCaption"
		Me.txtCaption.Left = 2.50!
		Me.txtCaption.Top = 2.42!
		Me.txtCaption.Width = 2.40!
		Me.txtCaption.Height = 0.2!
		Me.txtCompanyName.Name = "txtCompanyName"
		Me.txtCompanyName.Left = 5.00!
		Me.txtCompanyName.Top = 2.42!
		Me.txtCompanyName.Width = 2.40!
		Me.txtCompanyName.Height = 0.2!
		Me.picLogo.Name = "picLogo"
		Me.picLogo.Left = 0.00!
		Me.picLogo.Top = 2.64!
		Me.picLogo.Width = 2.40!
		Me.picLogo.Height = 0.2!
		Me.txtAddress.Name = "txtAddress"
		Me.txtAddress.Left = 2.50!
		Me.txtAddress.Top = 2.64!
		Me.txtAddress.Width = 2.40!
		Me.txtAddress.Height = 0.2!
		Me.txtLblPrintStatusData.Name = "txtLblPrintStatusData"
		Me.txtLblPrintStatusData.Left = 5.00!
		Me.txtLblPrintStatusData.Top = 2.64!
		Me.txtLblPrintStatusData.Width = 2.40!
		Me.txtLblPrintStatusData.Height = 0.2!
		Me.txtAdditionalCopyText.Name = "txtAdditionalCopyText"
		Me.txtAdditionalCopyText.Left = 0.00!
		Me.txtAdditionalCopyText.Top = 2.86!
		Me.txtAdditionalCopyText.Width = 2.40!
		Me.txtAdditionalCopyText.Height = 0.2!
		Me.txtCopyType.Name = "txtCopyType"
		Me.txtCopyType.Left = 2.50!
		Me.txtCopyType.Top = 2.86!
		Me.txtCopyType.Width = 2.40!
		Me.txtCopyType.Height = 0.2!
		Me.lblNotes.Name = "lblNotes"
		Me.lblNotes.Left = 5.00!
		Me.lblNotes.Top = 2.86!
		Me.lblNotes.Width = 2.40!
		Me.lblNotes.Height = 0.2!
		Me.txtPrintText.Name = "txtPrintText"
		Me.txtPrintText.Left = 0.00!
		Me.txtPrintText.Top = 3.08!
		Me.txtPrintText.Width = 2.40!
		Me.txtPrintText.Height = 0.2!
		Me.txtCompanyInfo.Name = "txtCompanyInfo"
		Me.txtCompanyInfo.Left = 2.50!
		Me.txtCompanyInfo.Top = 3.08!
		Me.txtCompanyInfo.Width = 2.40!
		Me.txtCompanyInfo.Height = 0.2!
		Me.txtCompanyDetails.Name = "txtCompanyDetails"
		Me.txtCompanyDetails.Left = 5.00!
		Me.txtCompanyDetails.Top = 3.08!
		Me.txtCompanyDetails.Width = 2.40!
		Me.txtCompanyDetails.Height = 0.2!
		Me.txtCompanyFooter.Name = "txtCompanyFooter"
		Me.txtCompanyFooter.Left = 0.00!
		Me.txtCompanyFooter.Top = 3.30!
		Me.txtCompanyFooter.Width = 2.40!
		Me.txtCompanyFooter.Height = 0.2!
		Me.txtCustomerName.Name = "txtCustomerName"
		Me.txtCustomerName.Left = 2.50!
		Me.txtCustomerName.Top = 3.30!
		Me.txtCustomerName.Width = 2.40!
		Me.txtCustomerName.Height = 0.2!
		Me.txtCustomerNameSmall.Name = "txtCustomerNameSmall"
		Me.txtCustomerNameSmall.Left = 5.00!
		Me.txtCustomerNameSmall.Top = 3.30!
		Me.txtCustomerNameSmall.Width = 2.40!
		Me.txtCustomerNameSmall.Height = 0.2!
		Me.txtNotesData.Name = "txtNotesData"
		Me.txtNotesData.Left = 0.00!
		Me.txtNotesData.Top = 3.52!
		Me.txtNotesData.Width = 2.40!
		Me.txtNotesData.Height = 0.2!
		Me.txtTaxNumberData.Name = "txtTaxNumberData"
		Me.txtTaxNumberData.Left = 2.50!
		Me.txtTaxNumberData.Top = 3.52!
		Me.txtTaxNumberData.Width = 2.40!
		Me.txtTaxNumberData.Height = 0.2!
		Me.txtCity.Name = "txtCity"
		Me.txtCity.Left = 5.00!
		Me.txtCity.Top = 3.52!
		Me.txtCity.Width = 2.40!
		Me.txtCity.Height = 0.2!
		Me.txtPhoneData.Name = "txtPhoneData"
		Me.txtPhoneData.Left = 0.00!
		Me.txtPhoneData.Top = 3.74!
		Me.txtPhoneData.Width = 2.40!
		Me.txtPhoneData.Height = 0.2!
		Me.txtAddressInfo.Name = "txtAddressInfo"
		Me.txtAddressInfo.Left = 2.50!
		Me.txtAddressInfo.Top = 3.74!
		Me.txtAddressInfo.Width = 2.40!
		Me.txtAddressInfo.Height = 0.2!
		Me.txtProfessionData.Name = "txtProfessionData"
		Me.txtProfessionData.Left = 5.00!
		Me.txtProfessionData.Top = 3.74!
		Me.txtProfessionData.Width = 2.40!
		Me.txtProfessionData.Height = 0.2!
		Me.txtProfession.Name = "txtProfession"
		Me.txtProfession.Left = 0.00!
		Me.txtProfession.Top = 3.96!
		Me.txtProfession.Width = 2.40!
		Me.txtProfession.Height = 0.2!
		Me.txtTaxOfficeData.Name = "txtTaxOfficeData"
		Me.txtTaxOfficeData.Left = 2.50!
		Me.txtTaxOfficeData.Top = 3.96!
		Me.txtTaxOfficeData.Width = 2.40!
		Me.txtTaxOfficeData.Height = 0.2!
		Me.txtTaxOffice.Name = "txtTaxOffice"
		Me.txtTaxOffice.Left = 5.00!
		Me.txtTaxOffice.Top = 3.96!
		Me.txtTaxOffice.Width = 2.40!
		Me.txtTaxOffice.Height = 0.2!
		Me.txtIssueDate.Name = "txtIssueDate"
		Me.txtIssueDate.Left = 0.00!
		Me.txtIssueDate.Top = 4.18!
		Me.txtIssueDate.Width = 2.40!
		Me.txtIssueDate.Height = 0.2!
		Me.txtIssueTime.Name = "txtIssueTime"
		Me.txtIssueTime.Left = 2.50!
		Me.txtIssueTime.Top = 4.18!
		Me.txtIssueTime.Width = 2.40!
		Me.txtIssueTime.Height = 0.2!
		Me.txtTotalAmount.Name = "txtTotalAmount"
		Me.txtTotalAmount.Left = 5.00!
		Me.txtTotalAmount.Top = 4.18!
		Me.txtTotalAmount.Width = 2.40!
		Me.txtTotalAmount.Height = 0.2!
		Me.lblIssueDate.Name = "lblIssueDate"
		Me.lblIssueDate.Left = 0.00!
		Me.lblIssueDate.Top = 4.40!
		Me.lblIssueDate.Width = 2.40!
		Me.lblIssueDate.Height = 0.2!
		Me.lblIssueTime.Name = "lblIssueTime"
		Me.lblIssueTime.Left = 2.50!
		Me.lblIssueTime.Top = 4.40!
		Me.lblIssueTime.Width = 2.40!
		Me.lblIssueTime.Height = 0.2!
		'
		'Detail1
		'
		Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtLineNumber, Me.txtDescription, Me.txtQuantity, Me.txtProductCode, Me.txtUnitPrice, Me.txtTax, Me.txtLineTotal})
		Me.Detail1.Height = 0.66!
		Me.Detail1.Name = "Detail1"
		Me.txtLineNumber.Name = "txtLineNumber"
		Me.txtLineNumber.Left = 0.00!
		Me.txtLineNumber.Top = 0.00!
		Me.txtLineNumber.Width = 2.40!
		Me.txtLineNumber.Height = 0.2!
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.Left = 2.50!
		Me.txtDescription.Top = 0.00!
		Me.txtDescription.Width = 2.40!
		Me.txtDescription.Height = 0.2!
		Me.txtQuantity.Name = "txtQuantity"
		Me.txtQuantity.Left = 5.00!
		Me.txtQuantity.Top = 0.00!
		Me.txtQuantity.Width = 2.40!
		Me.txtQuantity.Height = 0.2!
		Me.txtProductCode.Name = "txtProductCode"
		Me.txtProductCode.Left = 0.00!
		Me.txtProductCode.Top = 0.22!
		Me.txtProductCode.Width = 2.40!
		Me.txtProductCode.Height = 0.2!
		Me.txtUnitPrice.Name = "txtUnitPrice"
		Me.txtUnitPrice.Left = 2.50!
		Me.txtUnitPrice.Top = 0.22!
		Me.txtUnitPrice.Width = 2.40!
		Me.txtUnitPrice.Height = 0.2!
		Me.txtTax.Name = "txtTax"
		Me.txtTax.Left = 5.00!
		Me.txtTax.Top = 0.22!
		Me.txtTax.Width = 2.40!
		Me.txtTax.Height = 0.2!
		Me.txtLineTotal.Name = "txtLineTotal"
		Me.txtLineTotal.Left = 0.00!
		Me.txtLineTotal.Top = 0.44!
		Me.txtLineTotal.Width = 2.40!
		Me.txtLineTotal.Height = 0.2!
		'
		'PageFooter1
		'
		Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDiscount, Me.lblDate, Me.txtBank, Me.txtReceiptNumber, Me.txtTotal, Me.txtWithholding, Me.txtNetAmount, Me.txtStamp, Me.txtAmountPaid, Me.txtAmountInWords, Me.txtObservation, Me.txtWithholdingAmount, Me.lblCustomer, Me.chkEspece, Me.chkCBancaire, Me.chkCheck, Me.chkTraite, Me.txtChequeDate, Me.txtChequeNumber, Me.lblChequeDate, Me.lblChequeNumber, Me.picStamp, Me.lblBankAccount, Me.lblTaxNumber, Me.lblDateCopy, Me.lblHeader, Me.lblTitle, Me.txtIssuer, Me.lblNumber})
		Me.PageFooter1.Height = 2.20!
		Me.PageFooter1.Name = "PageFooter1"
		Me.txtDiscount.Name = "txtDiscount"
		Me.txtDiscount.Left = 0.00!
		Me.txtDiscount.Top = 0.00!
		Me.txtDiscount.Width = 2.40!
		Me.txtDiscount.Height = 0.2!
		Me.lblDate.Name = "lblDate"
		Me.lblDate.Left = 2.50!
		Me.lblDate.Top = 0.00!
		Me.lblDate.Width = 2.40!
		Me.lblDate.Height = 0.2!
		Me.txtBank.Name = "txtBank"
		Me.txtBank.Left = 5.00!
		Me.txtBank.Top = 0.00!
		Me.txtBank.Width = 2.40!
		Me.txtBank.Height = 0.2!
		Me.txtReceiptNumber.Name = "txtReceiptNumber"
		Me.txtReceiptNumber.Left = 0.00!
		Me.txtReceiptNumber.Top = 0.22!
		Me.txtReceiptNumber.Width = 2.40!
		Me.txtReceiptNumber.Height = 0.2!
		Me.txtTotal.Name = "txtTotal"
		Me.txtTotal.Left = 2.50!
		Me.txtTotal.Top = 0.22!
		Me.txtTotal.Width = 2.40!
		Me.txtTotal.Height = 0.2!
		Me.txtWithholding.Name = "txtWithholding"
		Me.txtWithholding.Left = 5.00!
		Me.txtWithholding.Top = 0.22!
		Me.txtWithholding.Width = 2.40!
		Me.txtWithholding.Height = 0.2!
		Me.txtNetAmount.Name = "txtNetAmount"
		Me.txtNetAmount.Left = 0.00!
		Me.txtNetAmount.Top = 0.44!
		Me.txtNetAmount.Width = 2.40!
		Me.txtNetAmount.Height = 0.2!
		Me.txtStamp.Name = "txtStamp"
		Me.txtStamp.Left = 2.50!
		Me.txtStamp.Top = 0.44!
		Me.txtStamp.Width = 2.40!
		Me.txtStamp.Height = 0.2!
		Me.txtAmountPaid.Name = "txtAmountPaid"
		Me.txtAmountPaid.Left = 5.00!
		Me.txtAmountPaid.Top = 0.44!
		Me.txtAmountPaid.Width = 2.40!
		Me.txtAmountPaid.Height = 0.2!
		Me.txtAmountInWords.Name = "txtAmountInWords"
		Me.txtAmountInWords.Left = 0.00!
		Me.txtAmountInWords.Top = 0.66!
		Me.txtAmountInWords.Width = 2.40!
		Me.txtAmountInWords.Height = 0.2!
		Me.txtObservation.Name = "txtObservation"
		Me.txtObservation.Left = 2.50!
		Me.txtObservation.Top = 0.66!
		Me.txtObservation.Width = 2.40!
		Me.txtObservation.Height = 0.2!
		Me.txtWithholdingAmount.Name = "txtWithholdingAmount"
		Me.txtWithholdingAmount.Left = 5.00!
		Me.txtWithholdingAmount.Top = 0.66!
		Me.txtWithholdingAmount.Width = 2.40!
		Me.txtWithholdingAmount.Height = 0.2!
		Me.lblCustomer.Name = "lblCustomer"
		Me.lblCustomer.Left = 0.00!
		Me.lblCustomer.Top = 0.88!
		Me.lblCustomer.Width = 2.40!
		Me.lblCustomer.Height = 0.2!
		Me.chkEspece.Name = "chkEspece"
		Me.chkEspece.Left = 2.50!
		Me.chkEspece.Top = 0.88!
		Me.chkEspece.Width = 2.40!
		Me.chkEspece.Height = 0.2!
		Me.chkCBancaire.Name = "chkCBancaire"
		Me.chkCBancaire.Left = 5.00!
		Me.chkCBancaire.Top = 0.88!
		Me.chkCBancaire.Width = 2.40!
		Me.chkCBancaire.Height = 0.2!
		Me.chkCheck.Name = "chkCheck"
		Me.chkCheck.Left = 0.00!
		Me.chkCheck.Top = 1.10!
		Me.chkCheck.Width = 2.40!
		Me.chkCheck.Height = 0.2!
		Me.chkTraite.Name = "chkTraite"
		Me.chkTraite.Left = 2.50!
		Me.chkTraite.Top = 1.10!
		Me.chkTraite.Width = 2.40!
		Me.chkTraite.Height = 0.2!
		Me.txtChequeDate.Name = "txtChequeDate"
		Me.txtChequeDate.Left = 5.00!
		Me.txtChequeDate.Top = 1.10!
		Me.txtChequeDate.Width = 2.40!
		Me.txtChequeDate.Height = 0.2!
		Me.txtChequeNumber.Name = "txtChequeNumber"
		Me.txtChequeNumber.Left = 0.00!
		Me.txtChequeNumber.Top = 1.32!
		Me.txtChequeNumber.Width = 2.40!
		Me.txtChequeNumber.Height = 0.2!
		Me.lblChequeDate.Name = "lblChequeDate"
		Me.lblChequeDate.Left = 2.50!
		Me.lblChequeDate.Top = 1.32!
		Me.lblChequeDate.Width = 2.40!
		Me.lblChequeDate.Height = 0.2!
		Me.lblChequeNumber.Name = "lblChequeNumber"
		Me.lblChequeNumber.Left = 5.00!
		Me.lblChequeNumber.Top = 1.32!
		Me.lblChequeNumber.Width = 2.40!
		Me.lblChequeNumber.Height = 0.2!
		Me.picStamp.Name = "picStamp"
		Me.picStamp.Left = 0.00!
		Me.picStamp.Top = 1.54!
		Me.picStamp.Width = 2.40!
		Me.picStamp.Height = 0.2!
		Me.lblBankAccount.Name = "lblBankAccount"
		Me.lblBankAccount.Left = 2.50!
		Me.lblBankAccount.Top = 1.54!
		Me.lblBankAccount.Width = 2.40!
		Me.lblBankAccount.Height = 0.2!
		Me.lblTaxNumber.Name = "lblTaxNumber"
		Me.lblTaxNumber.Left = 5.00!
		Me.lblTaxNumber.Top = 1.54!
		Me.lblTaxNumber.Width = 2.40!
		Me.lblTaxNumber.Height = 0.2!
		Me.lblDateCopy.Name = "lblDateCopy"
		Me.lblDateCopy.Left = 0.00!
		Me.lblDateCopy.Top = 1.76!
		Me.lblDateCopy.Width = 2.40!
		Me.lblDateCopy.Height = 0.2!
		Me.lblHeader.Name = "lblHeader"
		Me.lblHeader.Left = 2.50!
		Me.lblHeader.Top = 1.76!
		Me.lblHeader.Width = 2.40!
		Me.lblHeader.Height = 0.2!
		Me.lblTitle.Name = "lblTitle"
		Me.lblTitle.Left = 5.00!
		Me.lblTitle.Top = 1.76!
		Me.lblTitle.Width = 2.40!
		Me.lblTitle.Height = 0.2!
		Me.txtIssuer.Name = "txtIssuer"
		Me.txtIssuer.Left = 0.00!
		Me.txtIssuer.Top = 1.98!
		Me.txtIssuer.Width = 2.40!
		Me.txtIssuer.Height = 0.2!
		Me.lblNumber.Name = "lblNumber"
		Me.lblNumber.Left = 2.50!
		Me.lblNumber.Top = 1.98!
		Me.lblNumber.Width = 2.40!
		Me.lblNumber.Height = 0.2!
		Me.Sections.Add(Me.PageHeader1)
		Me.Sections.Add(Me.Detail1)
		Me.Sections.Add(Me.PageFooter1)
	End Sub
End Class
