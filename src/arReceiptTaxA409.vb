' Defines the layout objects of an ActiveReports receipt report: a page header, a detail section
' and a page footer, together with the labels, text boxes, pictures, lines, shapes, cross-section
' lines, a barcode and a report-info control that sit in them. Every control is held in a
' WithEvents field, so handlers in this class declared with Handles clauses attach to whatever
' object the field holds. Construction runs the base ActiveReport constructor, then the field
' initializers, including a row limit taken from the current active document, and only then calls
' InitializeReport. Disposal passes straight through to the base report.
Imports System.Resources
Imports DevExpress.XtraPrinting


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arReceiptTaxA409
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The page header and detail sections are Private, so only this class can reach them by name.
    ''' Every other control field is Friend and can be read or replaced from anywhere in the same
    ''' assembly.
    ''' </summary>
    Private WithEvents HeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    ''' <summary>
    ''' The footer section is Friend, unlike the other two sections. Because it is WithEvents,
    ''' assigning a different footer object to this field moves any Handles-based footer handlers to
    ''' the new object.
    ''' </summary>
    Friend WithEvents _footerSection As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents _invoiceHeaderLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _businessNameText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _taxIdText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _addressText As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Picture controls hold images rather than text, so code that fills them must supply an image
    ''' object instead of a string value.
    ''' </summary>
    Friend WithEvents _logoPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents _thaiHeaderLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _amountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _discountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _priceText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _itemText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _descriptionText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _quantityText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _unitText As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents _dueDateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label21 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerAddressText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _customerIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _dueDateText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents _employeeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents _invoiceIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _dateText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerIdText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label4 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' A CrossSectionBox, like the CrossSectionLine fields below, is drawn from a start section to
    ''' an end section and spans the sections between them. It therefore stays continuous on the
    ''' page however tall the detail area grows.
    ''' </summary>
    Friend WithEvents _crossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents _label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents _sumDiscountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _bahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _netTotalText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _grandTotalText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents _remarkText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents _specialDiscountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _taxIncomeText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents _specialDiscountLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _netDiscountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents _lblTaxType As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The six cross-section lines are numbered individually instead of being kept in a collection,
    ''' so any code that moves them must address each field by name.
    ''' </summary>
    Friend WithEvents _crossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _customerTaxIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerTaxIdText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _businessTaxIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents _barcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    Friend WithEvents _referenceDocText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents _label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents _conditionText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _invoiceIdText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _payeePicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents _authorizedPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents _lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents _label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents _authorizedNameLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _businessText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _lblPayCheque2 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' A ReportInfo control prints report-level values such as page numbers or the run time. What
    ''' it shows is set by its format string, not by a bound data field.
    ''' </summary>
    Friend WithEvents _pageNoFMReportInfo2 As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents _label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents _line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents _lblPrintDateReceipt2 As DataDynamics.ActiveReports.Label
    Friend WithEvents _line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents _label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents _line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents _label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents _line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents _line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents _label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label20 As DataDynamics.ActiveReports.Label
    Friend WithEvents _line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents _line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents _line11 As DataDynamics.ActiveReports.Line
    Friend WithEvents _shape1 As DataDynamics.ActiveReports.Shape

    ''' <summary>
    ''' RecordIndex, RowCount and RunningTotal are private per-instance fields. VB sets them to zero
    ''' when each report object is created, so two report instances never share counts or totals.
    ''' </summary>
    Dim RecordIndex As Integer
    Dim RunningTotal As Double
    Dim RowCount As Integer
    ''' <summary>
    ''' This initializer runs inside the constructor, after MyBase.New() returns and before
    ''' InitializeReport. The value is therefore fixed from whatever document
    ''' Support.ReportContext.ActiveDocument.Current refers to at that moment, and a later change to
    ''' that document's RowsPerPage is not seen unless the field is assigned again. The raw
    ''' RowsPerPage setting goes through Support.RowCountReader.GetLimit instead of being stored
    ''' directly.
    ''' </summary>
    Dim _pageCount As Integer = Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.Current.RowsPerPage)
#Region "Assign Report Language"
    ''' <summary>
    ''' Init Sub-Report
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' The base constructor must run first. VB then runs the field initializers above,
        ' including _pageCount, before the next statement executes.
        MyBase.New()
        ' When InitializeReport starts, _pageCount already holds its limit and the three counters
        ' are zero, so it can rely on those values.
        InitializeReport()
    End Sub
#End Region

    ''' <summary>
    ''' This overrides the base Dispose(Boolean). Under the standard .NET dispose pattern, disposing
    ''' is True for an explicit Dispose call and False when called from a finalizer. Only managed
    ''' objects should be released inside the True branch.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' The base call is made whatever the flag is, so the base report always gets the chance to
        ' release its own resources after this class's part runs.
        MyBase.Dispose(disposing)
    End Sub

End Class
