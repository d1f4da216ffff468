' Declares the layout of an ActiveReports report: a page header, a detail section and a page
' footer, plus the text boxes, labels, lines, shapes, check boxes, pictures, a barcode and a
' page-info control placed on them. The control names point to business and customer details, item
' rows, totals and payment method. The class also keeps row, page and running-total fields, a
' per-instance page limit and a shared seed value. The parameterless constructor calls
' InitializeComponent. The field initializers run first, so report context values must be
' available before any instance is created.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptA404
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Control ทั่วไปของฟอร์ม
    Friend WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' In ActiveReports the Detail section prints once per data-source record, so controls placed
    ''' in it repeat as rows. The page header and footer print once on every page.
    ''' </summary>
    Friend WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Friend WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' Text boxes for the issuing business's name, tax ID and address. WithEvents lets handlers
    ''' attach through Handles clauses, and assigning a new control to the field moves those
    ''' handlers to the new control.
    ''' </summary>
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture

    ''' <summary>
    ''' Per-row money columns. Whatever values they show come from the record bound to the current
    ''' detail pass.
    ''' </summary>
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox

    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' Per-row item columns for item number, description, quantity and unit. They print alongside
    ''' the money columns on every detail row.
    ''' </summary>
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' Shape controls draw fixed boxes and carry no data, so moving them changes only the printed
    ''' frame.
    ''' </summary>
    Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Customer contact and identity fields. Each is a separate control, so an empty value leaves a
    ''' blank area in the layout rather than shifting the controls around it.
    ''' </summary>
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
    ''' <summary>
    ''' A CrossSectionBox runs from the section where it starts to its matching footer and is
    ''' redrawn on every page. The table frame therefore stretches with however many detail rows fit
    ''' on the page.
    ''' </summary>
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Summary amounts. Because they are plain text boxes, any totals they show must be set on them
    ''' or bound to them, and these declarations do neither.
    ''' </summary>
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
    ''' Payment-method check boxes. Each is its own control, so every checked state is set
    ''' separately and nothing here stops two of them from being checked at once.
    ''' </summary>
    Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Cross-section lines act like the box above. They draw vertical column dividers from header
    ''' to footer through the detail area on each page.
    ''' </summary>
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    ''' <summary>
    ''' Bank name, reference and branch fields. They sit next to the cheque and transfer options in
    ''' the payment block.
    ''' </summary>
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
    ''' A Barcode control renders its text as a barcode symbol. The value must suit the chosen
    ''' symbology, or the barcode may not render.
    ''' </summary>
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    ''' <summary>
    ''' A ReportInfo control shows report facts such as the page number, using its format string. It
    ''' needs no data binding.
    ''' </summary>
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' A fourth payment check box, independent of the other three.
    ''' </summary>
    Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Picture controls for signature or stamp images. An unset image leaves the area blank.
    ''' </summary>
    Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessPayee As DataDynamics.ActiveReports.TextBox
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
    ''' <summary>
    ''' Product code column for the item rows. It is declared apart from the other row columns but
    ''' prints on the same detail row.
    ''' </summary>
    Friend WithEvents txtProductID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture

#Region "Variables"
    ''' <summary>
    ''' Instance fields that start at 0 for every new report object. A report object that is run a
    ''' second time keeps their previous values unless something resets them.
    ''' </summary>
    Dim _detailRowIndex As Integer
    ''' <summary>
    ''' A Double, so any amounts added into it use binary floating point rather than Decimal
    ''' arithmetic.
    ''' </summary>
    Dim _runningTotal As Double
    ''' <summary>
    ''' The page counter, kept apart from the row index so the two can move independently.
    ''' </summary>
    Dim _pageIndex As Integer
    ''' <summary>
    ''' This initializer runs on every construction, after the base ActiveReport constructor and
    ''' before InitializeComponent, so Global.Support.ReportContext.ActiveDocument and its Settings
    ''' must already be set when New is called. The limit is read once per instance, so a settings
    ''' change made after the report object exists does not reach that instance. The Global prefix
    ''' makes the name resolve from the root namespace, so a Support namespace nested under BelriRia
    ''' cannot shadow it.
    ''' </summary>
    Dim _pageLimit As Integer = Global.Support.RowCountReader.GetLimit(Global.Support.ReportContext.ActiveDocument.Settings.MaxLine)
    ''' <summary>
    ''' Shared, so it is read once per application domain, the first time the class's shared members
    ''' initialize, and every report instance sees the same value. Because it has no Global prefix,
    ''' Support here is looked up under BelriRia first and only then from the root namespace.
    ''' </summary>
    Private Shared _reportSeed As Integer = Support.ConstantTable.ReadInt32(198708)
#End Region

    ''' <summary>
    ''' The control fields hold Nothing until they are assigned. Any code added here that touches
    ''' them belongs after the InitializeComponent call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
