' Defines the layout fields of an ActiveReports report: the page header, detail and page footer
' sections, plus the labels, text boxes, pictures, shapes, lines, a barcode and a report-info
' control that sit on them. The constructor calls the base report constructor and then
' InitializeComponent, so the base report exists before the components are set up. Four private
' fields hold per-instance state, and one of them is read from the active document's settings
' while the object is being built. Dispose hands all cleanup to the base report.
Imports Support

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arReceiptTaxA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Sections are Private while the controls are Friend, so other code in this assembly can reach
    ''' the controls directly but can reach these two sections only through this class. WithEvents
    ''' lets methods in any part of this partial class bind section events with a Handles clause.
    ''' </summary>
    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    ''' <summary>
    ''' Unlike the header and detail sections, the footer is Friend, so code elsewhere in the
    ''' assembly can reach it directly.
    ''' </summary>
    Friend WithEvents _pageFooter1 As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' Assigning a different control to any of these WithEvents fields makes Visual Basic detach
    ''' the Handles bindings from the old control and attach them to the new one, so handlers follow
    ''' the field rather than the original object.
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
    ''' An ActiveReports CrossSectionBox is drawn from a start section to an end section, so it can
    ''' frame content that spans several sections on each page instead of living inside one.
    ''' </summary>
    Friend WithEvents _crossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents _label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents _sumDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _bahtTextTextBox As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents _netDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents _lblTaxType As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Like the box above, these six cross-section lines span from one section to another, so their
    ''' drawn length follows the heights of the sections between their ends rather than a fixed
    ''' size.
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
    ''' <summary>
    ''' The barcode control renders its text value as a bar pattern, so whatever value is placed in
    ''' it prints as a scannable code rather than as readable text.
    ''' </summary>
    Friend WithEvents _barcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    ''' <summary>
    ''' A ReportInfo control fills its text from report-level values such as the page number or the
    ''' run time, through its format string, not from a data field.
    ''' </summary>
    Friend WithEvents _pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents _label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents _lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents _line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents _label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents _line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents _authorizedNameLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents _lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents _line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents _label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label42 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label43 As DataDynamics.ActiveReports.Label
    Friend WithEvents _line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents _referenceDocTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents _line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents _authorizedPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents _payeePicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents _label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents _conditionTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _invoiceIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents _label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents _shape4 As DataDynamics.ActiveReports.Shape
    Friend WithEvents _label18 As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' In .NET, Integer and Double fields default to zero, so these three start at zero for every
    ''' new report instance until code sets them.
    ''' </summary>
    Private _lastRowIndex As Integer
    Private _pageScale As Double
    Private _recordCount As Integer
    ''' <summary>
    ''' This initializer runs during construction, after MyBase.New and before InitializeComponent.
    ''' ReportContext.ActiveDocument and its Settings must therefore already exist when the report
    ''' is created; a Nothing at either step makes New throw. The stored value is whatever
    ''' RowCountReader.GetLimit returns for the DetailsMaxRow setting at that moment. It stays fixed
    ''' for the life of this instance even if the setting changes later.
    ''' </summary>
    Private _pageCount As Integer = RowCountReader.GetLimit(ReportContext.ActiveDocument.Settings.DetailsMaxRow)

    ''' <summary>
    ''' Order matters: the base report must be initialized before InitializeComponent runs against
    ''' it. The field initializers, including the settings read above, run between these two steps.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Passes the disposing flag straight to the base report and adds no cleanup of its own, so
    ''' releasing the sections and controls is left to the ActiveReports base class.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
End Class
