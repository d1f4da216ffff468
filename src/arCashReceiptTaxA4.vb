' Defines the printed layout of an A4 cash-receipt and tax document as an ActiveReports report,
' with fields for the seller header, customer block, item columns, totals, payment-method boxes,
' signature areas, a barcode and page information. The constructor runs base report construction
' and then InitializeReport, which must create and place these controls before any code reads or
' sets their values. Every control is a WithEvents field, so handlers written with Handles clauses
' in other parts of this partial class can attach to them. Three private fields at the end hold
' numeric state that those other parts can share across report events.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arCashReceiptTaxA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The debugger attribute makes the debugger step over this constructor instead of stopping
    ''' inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        ' Until InitializeReport runs, every control field below is Nothing, so a caller can set
        ' text or images only on the instance this constructor returns.
        InitializeReport()
    End Sub

    ''' <summary>
    ''' The disposing branch is empty, so this override frees nothing of its own, and the report's
    ''' resources are released only through the base call.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' The base call must stay, even if cleanup is added above it; without it the ActiveReport
        ' base never disposes its own resources.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' This section is Private, while the controls below are Friend so other code in the same
    ''' assembly can fill them directly. Because the fields are WithEvents, assigning a new object
    ''' to one moves its Handles subscriptions to that object.
    ''' </summary>
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' The Shape controls only draw borders or boxes in the layout and carry no data.
    ''' </summary>
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReferenceDoc As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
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
    ''' <summary>
    ''' An ActiveReports cross-section box spans from the section where it starts to a matching
    ''' footer section, so it can frame the item rows however many detail rows are printed.
    ''' </summary>
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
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
    ''' <summary>
    ''' Nothing in this class links the payment checkboxes, so each box's Checked state is set on
    ''' its own and more than one can be ticked.
    ''' </summary>
    Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The cross-section lines also run from a header section to a footer section, so they can draw
    ''' column dividers through every detail row.
    ''' </summary>
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents txtBank As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBankRef As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label36 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBankBranch As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LineCheque As DataDynamics.ActiveReports.Line
    Friend WithEvents LineTransfer As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' A Barcode control draws bars for whatever string is placed in its Text, so that value must
    ''' fit the symbology set on it.
    ''' </summary>
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    ''' <summary>
    ''' ReportInfo fills in page data such as the page number at render time, so code does not set
    ''' its text.
    ''' </summary>
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label43 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' The credit card box follows the same rule as the other payment checkboxes: its state is
    ''' independent of theirs.
    ''' </summary>
    Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' These Picture controls show an image only when one is assigned to them; with no image they
    ''' print as empty areas.
    ''' </summary>
    Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture

    ''' <summary>
    ''' These fields start at 0 when the report is constructed, and no code in this class resets
    ''' them, so their values last for the life of one report instance.
    ''' </summary>
    Private _cashReceiptId As Integer
    ''' <summary>
    ''' A running total kept as Double can pick up binary rounding error over many additions, for
    ''' example 0.1 added ten times is not exactly 1.0.
    ''' </summary>
    Private _runningTotal As Double
    Private _recordIndex As Integer
End Class
