' Declares an ActiveReports report whose layout is made of a page header, a detail band and a page
' footer, together with the text boxes, labels, lines, shapes, pictures, a barcode and
' cross-section controls that sit on them. The DesignerGenerated attribute marks the class as
' maintained by a visual designer. Building an instance runs the base report constructor and then
' InitializeComponent, so the control fields are only usable once New has returned. Disposal
' always hands on to the base report.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arReceiptNormal3
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The three band fields are Private, so only this class can reach them. Every control field
    ''' below is Friend, so other code in the same assembly can read or set it, for example to fill
    ''' in text before the report runs. WithEvents lets methods with Handles clauses receive these
    ''' objects' events, and assigning a different object to such a field moves those handlers to
    ''' the new object.
    ''' </summary>
    Private WithEvents PageHeaderBand As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailBand As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterBand As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents _businessNameBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _taxIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _addressBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _logoPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents _headerThaiLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _amountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _discountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _priceBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _itemBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _descriptionBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _quantityBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _unitBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents _telLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents _dateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerNameBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents _invoiceIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents _employeeBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label21 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerAddressBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _customerIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _employeeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents _invoiceIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _dateBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents _line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents _bahtTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _printDateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _line38 As DataDynamics.ActiveReports.Line
    Friend WithEvents _label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents _remarkBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents _line39 As DataDynamics.ActiveReports.Line
    Friend WithEvents _label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label47 As DataDynamics.ActiveReports.Label
    Friend WithEvents _line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents _label35 As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerTaxIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _businessTaxIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _invoiceBarcode As DataDynamics.ActiveReports.Barcode
    Friend WithEvents _payeeNameLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents _label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents _referenceDocBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents _invoiceHeaderLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _payeePicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents _crossSectionBox As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents _line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents _crossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _taxIncomeBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _netDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _netTotalBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents _lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents _label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents _grandTotalBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _sumDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _specialDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _line1 As DataDynamics.ActiveReports.Line

    ''' <summary>
    ''' This counter is Private. Like the Double and Integer fields after it, it starts at 0 in each
    ''' new report instance.
    ''' </summary>
    Private _detailCount As Integer
    ''' <summary>
    ''' Dim at class level gives this field and the next one Private access, the same as
    ''' _detailCount.
    ''' </summary>
    Dim _runningTotal As Double
    Dim _rowCount As Integer
    ''' <summary>
    ''' Because it is Shared, this one value belongs to the class rather than to any report
    ''' instance. Every arReceiptNormal3 in the process sees the same number, and creating a new
    ''' report does not reset it.
    ''' </summary>
    Private Shared _instanceCount As Integer

    ''' <summary>
    ''' Until InitializeComponent has run, every band and control field above is Nothing, so nothing
    ''' may touch them before the constructor finishes.
    ''' </summary>
    Public Sub New()
        ' MyBase.New must be the first statement when it is called explicitly. This guarantees the
        ' ActiveReport base is fully set up before the layout is built on top of it.
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Dispose can be reached with disposing True, from an explicit Dispose call, or False, from
    ''' finalization.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' The base call sits outside the If, so it runs whichever value disposing has. The base
        ' report's own cleanup therefore happens on both the explicit path and the finalizer path.
        MyBase.Dispose(disposing)
    End Sub
End Class
