Imports DataDynamics.ActiveReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arReceiptA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents HeaderSection As PageHeader
    Friend WithEvents lblHeaderInvoice As Label
    Friend WithEvents txtBusinessName As TextBox
    Friend WithEvents txtTaxID As TextBox
    Friend WithEvents txtAddress As TextBox
    Friend WithEvents ImgLogo As Picture
    Friend WithEvents lblHeaderThai As Label
    Friend WithEvents txtAmount As TextBox
    Friend WithEvents txtDiscount As TextBox
    Friend WithEvents txtPrice As TextBox
    Friend WithEvents txtItem As TextBox
    Friend WithEvents txtDesc As TextBox
    Friend WithEvents txtQty As TextBox
    Friend WithEvents txtUnit As TextBox
    Friend WithEvents Shape2 As Shape
    Friend WithEvents Label23 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtCphone As TextBox
    Friend WithEvents lblDate As Label
    Friend WithEvents txtCName As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtCFax As TextBox
    Friend WithEvents Shape3 As Shape
    Friend WithEvents Label22 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents txtEmployee As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents lblDateDue As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents txtCAddress As TextBox
    Friend WithEvents lblCustomerID As Label
    Friend WithEvents txtDateDue As TextBox
    Friend WithEvents lblEmployee As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents lblInvoiceID As Label
    Friend WithEvents txtDate As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtCustomerID As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents CrossSectionBox1 As CrossSectionBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Line34 As Line
    Friend WithEvents txtSumDiscount As TextBox
    Friend WithEvents txtBahtText As TextBox
    Friend WithEvents txtBusiness As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents txtNetTotal As TextBox
    Friend WithEvents txtGrandTotal As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents txtRemark As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents txtSpecialDiscount As TextBox
    Friend WithEvents txtTaxIncome As TextBox
    Friend WithEvents Line27 As Line
    Friend WithEvents lblPayCheque As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Line35 As Line
    Friend WithEvents Label30 As Label
    Friend WithEvents lblSpecialDiscount As Label
    Friend WithEvents txtNetDiscount As TextBox
    Friend WithEvents Line41 As Line
    Friend WithEvents lblPrintDatePaid As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents chkCash As CheckBox
    Friend WithEvents chkCheque As CheckBox
    Friend WithEvents chkTransfer As CheckBox
    Friend WithEvents lblTaxType As Label
    Friend WithEvents CrossSectionLine1 As CrossSectionLine
    Friend WithEvents CrossSectionLine2 As CrossSectionLine
    Friend WithEvents CrossSectionLine3 As CrossSectionLine
    Friend WithEvents CrossSectionLine5 As CrossSectionLine
    Friend WithEvents CrossSectionLine6 As CrossSectionLine
    Friend WithEvents txtBank As TextBox
    Friend WithEvents txtBankRef As TextBox
    Friend WithEvents Line1 As Line
    Friend WithEvents lblCustomerTaxID As Label
    Friend WithEvents txtCustomerTaxID As TextBox
    Friend WithEvents Line3 As Line
    Friend WithEvents lblBusinessTaxID As Label
    Friend WithEvents Line5 As Line
    Friend WithEvents Label36 As Label
    Friend WithEvents txtBankBranch As TextBox
    Friend WithEvents LineCheque As Line
    Friend WithEvents LineTransfer As Line
    Friend WithEvents BarcodeInvoiceID As Barcode
    Friend WithEvents pageNoFMReportInfo As ReportInfo
    Friend WithEvents Label46 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents lblPayeeName As Label
    Friend WithEvents Line36 As Line
    Friend WithEvents lblAuthorizedName As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents lblPrintDateReceipt As Label
    Friend WithEvents Line4 As Line
    Friend WithEvents Label33 As Label
    Friend WithEvents txtReferenceDoc As TextBox
    Friend WithEvents Line8 As Line
    Friend WithEvents chkCreditCard As CheckBox
    Friend WithEvents Line9 As Line
    Friend WithEvents picAuthorized As Picture
    Friend WithEvents picPayee As Picture
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCondition As TextBox
    Friend WithEvents txtInvoiceID As TextBox
    Friend WithEvents Shape4 As Shape
    Friend WithEvents Shape1 As Shape
    Friend WithEvents Label42 As Label
    Friend WithEvents txtBusinessPayee As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label

    Private _pageNumber As Integer
    Private _runningTotal As Double
    Private _lineNumber As Integer
    Private _sourceKey As Integer = Support.KestrelHolder.GetLimit(Support.ReportContext.ActiveDocument.Current.Value)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
End Class
