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
		_pageLimit = Support.KestrelHolder.GetLimit(Support.ReportContext.ActiveDocument.Settings.LinesPerPage)
		InitializeComponent()
	End Sub
End Class
