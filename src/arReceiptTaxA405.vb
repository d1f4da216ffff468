' Declares the layout of a printable receipt and tax invoice as an ActiveReports report. A page
' header, a detail section and a page footer hold text boxes, labels, pictures, lines, shapes, a
' barcode and a page-number field, named for the seller, the customer, each line item, the totals
' and the signatures. The constructor builds the base report, stores the printer's last page
' setting in a field, then calls InitializeComponent. Four private fields hold numeric state for
' each report instance, and Dispose passes cleanup on to the base report.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arReceiptTaxA405
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The two body sections are Private, so only this class can reach them; WithEvents lets
    ''' methods of this class handle their events through Handles clauses.
    ''' </summary>
    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    ''' <summary>
    ''' Controls from here on are Friend, so other code in the same assembly can set their values or
    ''' visibility directly without going through the report's data binding.
    ''' </summary>
    Friend WithEvents _pageFooter1 As DataDynamics.ActiveReports.PageFooter
    ''' <summary>
    ''' Text boxes, labels and pictures such as this one are declared WithEvents so handlers written
    ''' in this class with Handles clauses bind to them automatically once the field holds a
    ''' control.
    ''' </summary>
    Friend WithEvents _businessNameText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _taxIdText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _addressText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _logoImage As DataDynamics.ActiveReports.Picture
    Friend WithEvents _amountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _discountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _priceText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _itemText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _descriptionText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _quantityText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _unitText As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Shapes and plain lines draw only borders and rules; they carry no data, so changing them
    ''' alters the look of the form but nothing it prints as values.
    ''' </summary>
    Friend WithEvents _shape2 As DataDynamics.ActiveReports.Shape
    Friend WithEvents _label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerPhoneText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _dateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerNameText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerFaxText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _shape3 As DataDynamics.ActiveReports.Shape
    Friend WithEvents _label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents _employeeText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents _dateDueLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label21 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerAddressText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _customerIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _dateDueText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _employeeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents _invoiceIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _dateText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerIdText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label4 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Cross-section controls in ActiveReports span from a header section to its matching footer,
    ''' so the box and its lines stretch with the detail rows between them.
    ''' </summary>
    Friend WithEvents _crossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents _label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents _sumDiscountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _bahtTextText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _businessText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _netTotalText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _grandTotalText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents _remarkText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents _specialDiscountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _taxIncomeText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _payChequeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents _specialDiscountLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _netDiscountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents _taxTypeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _crossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _customerTaxIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerTaxIdText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _businessTaxIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _line5 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' The barcode control renders whatever text it is given as a barcode symbol; its caption is
    ''' set separately from the invoice number text box.
    ''' </summary>
    Friend WithEvents _invoiceIdBarcode As DataDynamics.ActiveReports.Barcode
    ''' <summary>
    ''' A ReportInfo control fills in page details, such as the current page or page count, while
    ''' the report is rendered, so it needs no data field.
    ''' </summary>
    Friend WithEvents _pageNumberInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents _label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents _payeeNameLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _authorizedNameLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents _referenceDocText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents _line9 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' This picture, together with the payee picture declared later, gives the signature areas room
    ''' for an image rather than a hand-written signature line alone.
    ''' </summary>
    Friend WithEvents _authorizedImage As DataDynamics.ActiveReports.Picture
    Friend WithEvents _conditionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _conditionText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _invoiceIdText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents _label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents _headerInvoiceLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _shape5 As DataDynamics.ActiveReports.Shape
    Friend WithEvents _headerThaiLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _headerEngLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents _vatLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents _label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents _productIdText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents _crossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents _line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents _line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents _printDateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents _payeeImage As DataDynamics.ActiveReports.Picture
    Friend WithEvents _label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label43 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents _shape4 As DataDynamics.ActiveReports.Shape
    Friend WithEvents _label20 As DataDynamics.ActiveReports.Label

    ''' <summary>
    ''' These four fields are not set by any designer property; in Visual Basic the Integer and
    ''' Double fields start at zero for each new report instance.
    ''' </summary>
    Private _pageNumber As Integer
    ''' <summary>
    ''' Double is used for the total, so adding many amounts can gather small binary rounding
    ''' differences compared with Decimal.
    ''' </summary>
    Private _runningTotal As Double
    Private _rowIndex As Integer
    ''' <summary>
    ''' Holds the printer's last page setting, copied once when the report is built; later changes
    ''' to the printer settings do not update this field by themselves.
    ''' </summary>
    Private _pageCount As Integer

    ''' <summary>
    ''' Visual Basic requires the base constructor call to come first; it also creates the report's
    ''' Document, whose printer settings are read just below, so the order cannot be swapped.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' Read before InitializeComponent, so the value comes from the document's default printer
        ' settings rather than from anything the designer code sets afterwards.
        _pageCount = Me.Document.Printer.PrinterSettings.ToPage
        InitializeComponent()
    End Sub

    'Clean up any resources being used.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' Passing the same disposing flag on lets the base ActiveReport release its own sections,
        ' controls and document whether cleanup comes from Dispose or from finalization.
        MyBase.Dispose(disposing)
    End Sub

End Class
