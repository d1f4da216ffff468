' Describes a printable ActiveReports layout: the fields hold a page header, a detail section, a
' page footer, and the labels, text boxes, pictures, shapes, lines, cross-section controls, a
' barcode and a report-info control placed in them. Building an instance first runs the base
' report constructor, then the field initializers, which read a rows-per-page limit from the
' active document's settings, and finally InitializeComponent. Every control field is declared
' WithEvents, so handlers in this class can attach to it with Handles clauses. The remaining
' numeric fields are per-instance state that starts at zero for each new report.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptTaxA407
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' ActiveReports prints the page header at the top of each page, repeats the detail section
    ''' once per record of the data source, and prints the page footer at the bottom of each page,
    ''' so controls bound to per-record data belong in ReportDetail.
    ''' </summary>
    Private WithEvents ReportPageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents ReportDetail As DataDynamics.ActiveReports.Detail
    Private WithEvents ReportPageFooter As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' Controls are Friend rather than Private, so any code in the same assembly can set their
    ''' text, images or visibility on an instance before it runs.
    ''' </summary>
    Friend WithEvents _headerInvoiceLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _businessNameTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _taxIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _addressTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _logoPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents _headerThaiLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _amountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _discountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _priceTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _itemTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _descriptionTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _quantityTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _unitTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _shape2 As DataDynamics.ActiveReports.Shape
    Friend WithEvents _label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerPhoneTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _dateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerNameTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerFaxTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _shape3 As DataDynamics.ActiveReports.Shape
    Friend WithEvents _label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents _employeeTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents _dateDueLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label21 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerAddressTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _customerIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _dateDueTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents _employeeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents _invoiceIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _dateTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label4 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' A cross-section control starts in a header section and ends in the matching footer, so the
    ''' engine stretches this box across the detail rows printed on each page instead of keeping it
    ''' inside one section.
    ''' </summary>
    Friend WithEvents _crossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents _label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents _sumDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _bahtTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _businessTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _netTotalTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _grandTotalTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents _remarkTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents _specialDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _taxIncomeTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents _specialDiscountLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents _taxTypeLabel As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' These six cross-section lines also run from header to footer, drawing dividers that continue
    ''' through however many detail rows a page holds.
    ''' </summary>
    Friend WithEvents _crossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _customerTaxIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerTaxIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _businessTaxIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents _invoiceIdBarcode As DataDynamics.ActiveReports.Barcode
    ''' <summary>
    ''' The engine fills a ReportInfo control while rendering, so page-number text appears here
    ''' without being set from code.
    ''' </summary>
    Friend WithEvents _pageNoReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents _label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents _authorizedNameLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents _line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents _line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents _authorizedPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents _label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents _shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents _label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents _line7 As DataDynamics.ActiveReports.Line

    ''' <summary>
    ''' These three fields have no initializer and so hold 0 (or 0.0) when the object is created.
    ''' </summary>
    Private _pageCounter As Integer
    Private _printScale As Double
    Private _detailIndex As Integer
    ''' <summary>
    ''' As a field initializer, this runs once per instance, after MyBase.New() and before
    ''' InitializeComponent. ReportContext.ActiveDocument and its Settings must already be set when
    ''' the report is constructed. The limit is taken from RowsPerPage at that moment, so a later
    ''' change to the setting does not reach an existing instance.
    ''' </summary>
    Private _pageLimit As Integer = Global.Support.RowCountReader.GetLimit(Global.Support.ReportContext.ActiveDocument.Settings.RowsPerPage)

    ''' <summary>
    ''' The base report object must exist before the controls are created and added to it, which is
    ''' why MyBase.New() comes first.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chamada necessária pelo Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only the base implementation is called, and the disposing flag is passed through unchanged,
    ''' so the report's cleanup is whatever ActiveReport.Dispose does for that flag.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
End Class
