' Declares the layout of an ActiveReports receipt report as fields: a page header, detail and page
' footer section, plus the labels, text boxes, lines, a picture and a barcode placed on them. By
' name, these cover the seller's name, tax ID, address and logo, the customer and invoice details,
' item rows (item, description, quantity, unit, price, discount, amount), txtNetTotal,
' txtBahtText, a remark and a print date. The constructor builds the base report and then calls
' InitializeComponent. Page-size constants and a few counters sit alongside the controls.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arReceiptNormal1
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The sections are Private and WithEvents. Any Handles clause on a section's events binds to
    ''' the object currently held in the field, and assigning a new object moves those handlers to
    ''' it.
    ''' </summary>
    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' The controls are Friend, so other code in the same assembly can read or set them on an
    ''' instance, for example filling in text before the report runs. WithEvents lets event handlers
    ''' follow whichever control is assigned to each field.
    ''' </summary>
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTel As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label21 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
    Friend WithEvents Label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents Line38 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line39 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label47 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label35 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' This is a per-instance field, so it starts at 0 for every new report object.
    ''' </summary>
    Private _fetchCount As Integer
    ''' <summary>
    ''' The page design in centimetres: an A4 sheet, half a centimetre of margin, and one print of
    ''' the grid per receipt.
    ''' </summary>
    Private Const A4DesignWidth As Single = 21.0F
    ''' <summary>
    ''' Together with the 21.0 width, this gives the portrait A4 proportion: 29.7 / 21.0 ≈ 1.414.
    ''' </summary>
    Private Const A4ReportLength As Single = 29.7F
    Private Const DesignMargin As Single = 0.5F
    Private Const GridNoOfPrints As Integer = 1
    ''' <summary>
    ''' Instance fields start at zero for each new report; _pageScale starts at 0.0 until something
    ''' assigns it.
    ''' </summary>
    Private _pageScale As Double
    Private _lineCount As Integer
    ''' <summary>
    ''' This field is Shared, so one value belongs to the class as a whole. Every instance of the
    ''' report reads and writes the same counter, and building a new report does not reset it.
    ''' </summary>
    Private Shared _instanceCounter As Integer

    ''' <summary>
    ''' With DebuggerNonUserCode, the debugger steps over this constructor by default when only user
    ''' code is being debugged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' The base report constructor runs first and InitializeComponent second, so the controls
        ' are set up on an already constructed report object.
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' The base Dispose is called whether disposing is True or False, so the report's own
        ' release logic runs on both the explicit-dispose path and the finalizer path.
        MyBase.Dispose(disposing)
    End Sub

End Class
