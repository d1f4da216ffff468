<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptTaxA410
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Friend WithEvents _headerInvoiceLabel As DataDynamics.ActiveReports.Label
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
    Friend WithEvents _shapeTwo As DataDynamics.ActiveReports.Shape
    Friend WithEvents _amountCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _discountCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _priceCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerPhoneBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _dateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerNameBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _itemCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerFaxBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _shapeThree As DataDynamics.ActiveReports.Shape
    Friend WithEvents _taxCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _employeeCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _employeeBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _remarkCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _unitCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _quantityCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _dueDateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _invoiceCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerAddressBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _customerIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _dueDateBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _descriptionCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _employeeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _dateCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _invoiceIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _dateBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _customerCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _nameCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _addressCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _fileCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _quantityTitleLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _totalCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _cashCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _titleLabelThree As DataDynamics.ActiveReports.Label
    Friend WithEvents _titleLabelFour As DataDynamics.ActiveReports.Label
    Friend WithEvents _bahtTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _businessBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _remarkBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _payChequeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _payeeCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _separatorLineFortyOne As DataDynamics.ActiveReports.Line
    Friend WithEvents _crossLineOne As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossLineTwo As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossLineThree As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossLineFour As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _crossLineSix As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents _customerTaxIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _customerTaxIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _businessTaxIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _separatorLineFive As DataDynamics.ActiveReports.Line
    Friend WithEvents _invoiceBarcode As DataDynamics.ActiveReports.Barcode
    Friend WithEvents _pageNumberReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents _footerCaptionLabelA As DataDynamics.ActiveReports.Label
    Friend WithEvents _footerCaptionLabelB As DataDynamics.ActiveReports.Label
    Friend WithEvents _payeeNameLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _separatorLineThirtySix As DataDynamics.ActiveReports.Line
    Friend WithEvents _authorizedNameLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _printDateCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _printDateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _separatorLineFour As DataDynamics.ActiveReports.Line
    Friend WithEvents _referenceCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _referenceDocBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _separatorLineNine As DataDynamics.ActiveReports.Line
    Friend WithEvents _authorizedPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents _payeePicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents _titleLabelOne As DataDynamics.ActiveReports.Label
    Friend WithEvents _conditionBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _invoiceIdBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _shapeOne As DataDynamics.ActiveReports.Shape
    Friend WithEvents _signatureCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _separatorLineTwo As DataDynamics.ActiveReports.Line
    Friend WithEvents _separatorLineSix As DataDynamics.ActiveReports.Line
    Friend WithEvents _titleLabelTwo As DataDynamics.ActiveReports.Label
    Friend WithEvents _titleLabelFive As DataDynamics.ActiveReports.Label
    Friend WithEvents _invoiceCaptionLabelTwo As DataDynamics.ActiveReports.Label
    Friend WithEvents _separatorLineSeven As DataDynamics.ActiveReports.Line
    Friend WithEvents _separatorLineTen As DataDynamics.ActiveReports.Line
    Friend WithEvents _separatorLineEleven As DataDynamics.ActiveReports.Line
    Friend WithEvents _crossBoxOne As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents _separatorLineEight As DataDynamics.ActiveReports.Line
    Friend WithEvents _taxIncomeBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _taxCaptionLabelB As DataDynamics.ActiveReports.Label
    Friend WithEvents _taxCaptionLabelC As DataDynamics.ActiveReports.Label
    Friend WithEvents _specialDiscountLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _sumDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _grandTotalBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _totalCaptionLabelB As DataDynamics.ActiveReports.Label
    Friend WithEvents _totalCaptionLabelC As DataDynamics.ActiveReports.Label
    Friend WithEvents _netDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _separatorLineTwelve As DataDynamics.ActiveReports.Line
    Friend WithEvents _taxTypeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _vatLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _vatCaptionLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents _vatCaptionLabelB As DataDynamics.ActiveReports.Label
    Friend WithEvents _netTotalBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _specialDiscountBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents _separatorLineThirteen As DataDynamics.ActiveReports.Line

    Private _lineCount As Integer
    Private _amountTotal As Double
    Private _columnIndex As Integer
    Private _recordCount As Integer = Global.Support.KestrelHolder.GetLimit(Global.Support.ReportContext.ActiveDocument.Settings.LineLimit)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
