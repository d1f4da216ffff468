<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptA408
	Inherits DataDynamics.ActiveReports.ActiveReport

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		MyBase.Dispose(disposing)
	End Sub

	Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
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
	Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
	Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
	Friend WithEvents Label17 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
	Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label27 As DataDynamics.ActiveReports.Label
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
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents Shape5 As DataDynamics.ActiveReports.Shape
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVat As DataDynamics.ActiveReports.Label
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label18 As DataDynamics.ActiveReports.Label
	Friend WithEvents Line7 As DataDynamics.ActiveReports.Line

	Private _pageIndex As Integer
	Private _runningTotal As Double
	Private _pageCount As Integer
	Private _sessionId As Integer = Global.Support.KestrelHolder.GetLimit(Global.Support.ReportContext.ActiveDocument.GetCurrent().GetSessionId())
End Class
