' A receipt report built on ActiveReports, laid out in the designer. Each section and control is a
' WithEvents field, so code can set its text, values or pictures and bind its events with Handles
' clauses. The constructor first runs the base report constructor, then the field initializers
' (which read a record limit from the active document's settings), then InitializeComponent, and
' only then adjusts the net total box. Disposal passes straight through to the base report.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptA406
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Required by the Active Reports Designer
    Private WithEvents ReportPageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents ReportDetail As DataDynamics.ActiveReports.Detail
    ''' <summary>
    ''' These controls are fields, not locals, so report code can fill or hide them between records.
    ''' Their layout and section placement are set in InitializeComponent, not here.
    ''' </summary>
    Private WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Private WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Private WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label23 As DataDynamics.ActiveReports.Label
    Private WithEvents Label26 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblDate As DataDynamics.ActiveReports.Label
    Private WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label25 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents lblDateDue As DataDynamics.ActiveReports.Label
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
    Private WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblEmployee As DataDynamics.ActiveReports.Label
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
    Private WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Label27 As DataDynamics.ActiveReports.Label
    Private WithEvents Label9 As DataDynamics.ActiveReports.Label
    Private WithEvents Label24 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The cross-section box and lines are drawn from their start section to their end section
    ''' across every page. This lets the item table's borders stretch over however many detail rows
    ''' print.
    ''' </summary>
    Private WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents Label29 As DataDynamics.ActiveReports.Label
    Private WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label31 As DataDynamics.ActiveReports.Label
    Private WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label32 As DataDynamics.ActiveReports.Label
    Private WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblPayCheque As DataDynamics.ActiveReports.Label
    Private WithEvents Label49 As DataDynamics.ActiveReports.Label
    Private WithEvents Label30 As DataDynamics.ActiveReports.Label
    Private WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
    Private WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line41 As DataDynamics.ActiveReports.Line
    Private WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Private WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
    Private WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Private WithEvents Line5 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' A barcode control draws its Text as bars instead of characters, so whatever value is
    ''' assigned here must be valid for the symbology set in the designer.
    ''' </summary>
    Private WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    ''' <summary>
    ''' A ReportInfo control writes run-time facts such as the page number or page count according
    ''' to its format string, with no data binding.
    ''' </summary>
    Private WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Private WithEvents Label46 As DataDynamics.ActiveReports.Label
    Private WithEvents Label44 As DataDynamics.ActiveReports.Label
    Private WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Private WithEvents Line36 As DataDynamics.ActiveReports.Line
    Private WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents Label33 As DataDynamics.ActiveReports.Label
    Private WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line8 As DataDynamics.ActiveReports.Line
    Private WithEvents Line9 As DataDynamics.ActiveReports.Line
    Private WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Private WithEvents picPayee As DataDynamics.ActiveReports.Picture
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Private WithEvents Shape4 As DataDynamics.ActiveReports.Shape
    Private WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Private WithEvents Shape5 As DataDynamics.ActiveReports.Shape
    Private WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Private WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents lblVat As DataDynamics.ActiveReports.Label
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label43 As DataDynamics.ActiveReports.Label
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents Label45 As DataDynamics.ActiveReports.Label
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' These four counters start at 0 and stay at 0 until report code assigns them.
    ''' </summary>
    Dim _invoiceId As Integer
    Dim _rowHeight As Double
    Dim _rowCount As Integer
    Dim _cacheLimit As Integer
    ''' <summary>
    ''' In VB, instance field initializers run inside the constructor right after MyBase.New(), so
    ''' this limit is read again for each new report from whatever document is active at that
    ''' moment.
    ''' </summary>
    Dim _recordCount As Integer = Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.Settings.Value)

    ''' <summary>
    ''' Controls only exist after InitializeComponent, so any code that touches a control must come
    ''' after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' This call is required by the Active Reports Designer.
        InitializeComponent()
        ' This must follow InitializeComponent, because txtNetTotal is Nothing until then. It
        ' replaces whatever summary function the designer set with Sum. The box totals only when
        ' its SummaryType asks for a summary, for example a grand total over detail values 100 and
        ' 250 shows 350.
        txtNetTotal.SummaryFunc = SummaryFunc.Sum
    End Sub

    ''' <summary>
    ''' disposing is True when Dispose() is called from code and False when the finalizer runs.
    ''' Managed objects may be released only on the True path.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Nothing extra is released here, so every resource the report holds is left to the base
        ' class.
        If disposing Then
        End If
        ' This call must run on both paths so the base report releases its document and sections.
        MyBase.Dispose(disposing)
    End Sub
End Class
