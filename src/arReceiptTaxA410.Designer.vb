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
    Private _recordCount As Integer = Global.Support.RowCountReader.GetLimit(Global.Support.ReportContext.ActiveDocument.Settings.LineLimit)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtField01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField09 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDetailNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCaption As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblHeader As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReceiptNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNet As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAdditions As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaidInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountPaid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblCopy As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooter As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentInfo As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDocumentTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblRectified As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCompanyData As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCompanyTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents barNumber As DataDynamics.ActiveReports.Barcode
    Friend WithEvents txtRectifiedNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentMethod As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtConcept As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtConceptDetail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPayer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPayerId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtIssueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDueDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblIssueDate As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailSection = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.txtField01 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField02 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField03 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField04 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField05 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField06 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField07 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField08 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField09 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField10 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField11 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField12 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField13 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField14 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField15 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField16 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField17 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField18 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField19 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField20 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField21 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDetailNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtCaption = New DataDynamics.ActiveReports.TextBox()
        Me.lblHeader = New DataDynamics.ActiveReports.Label()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtDocumentTitle = New DataDynamics.ActiveReports.TextBox()
        Me.lblRectified = New DataDynamics.ActiveReports.Label()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyAddress = New DataDynamics.ActiveReports.TextBox()
        Me.lblCompanyData = New DataDynamics.ActiveReports.Label()
        Me.txtCompanyTaxId = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumber = New DataDynamics.ActiveReports.TextBox()
        Me.barNumber = New DataDynamics.ActiveReports.Barcode()
        Me.txtRectifiedNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentMethod = New DataDynamics.ActiveReports.TextBox()
        Me.txtConcept = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountText = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtConceptDetail = New DataDynamics.ActiveReports.TextBox()
        Me.txtPayer = New DataDynamics.ActiveReports.TextBox()
        Me.txtPayerId = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtIssueDate = New DataDynamics.ActiveReports.TextBox()
        Me.lblDueDate = New DataDynamics.ActiveReports.Label()
        Me.lblIssueDate = New DataDynamics.ActiveReports.Label()
        Me.txtLineNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtRate = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtNet = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtAdditions = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaid = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaidInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomer = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountPaid = New DataDynamics.ActiveReports.TextBox()
        Me.lblCopy = New DataDynamics.ActiveReports.Label()
        Me.lblHeaderNote = New DataDynamics.ActiveReports.Label()
        Me.lblFooter = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentInfo = New DataDynamics.ActiveReports.Label()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeaderSection
        '
        Me.PageHeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtField01, Me.txtField02, Me.txtField03, Me.txtField04, Me.txtField05, Me.txtField06, Me.txtField07, Me.txtField08, Me.txtField09, Me.txtField10, Me.txtField11, Me.txtField12, Me.txtField13, Me.txtField14, Me.txtField15, Me.txtField16, Me.txtField17, Me.txtField18, Me.txtField19, Me.txtField20, Me.txtField21, Me.txtDetailNote, Me.txtCaption, Me.lblHeader, Me.txtNotes, Me.picLogo, Me.txtDocumentTitle, Me.lblRectified, Me.txtCustomerName, Me.txtCompanyName, Me.txtCompanyAddress, Me.lblCompanyData, Me.txtCompanyTaxId, Me.txtNumber, Me.barNumber, Me.txtRectifiedNumber, Me.txtPaymentMethod, Me.txtConcept, Me.txtAmountText, Me.txtAmountInWords, Me.txtConceptDetail, Me.txtPayer, Me.txtPayerId, Me.txtDueDate, Me.txtIssueDate, Me.lblDueDate, Me.lblIssueDate})
        Me.PageHeaderSection.Height = 3.52!
        Me.PageHeaderSection.Name = "PageHeaderSection"
        Me.txtField01.Name = "txtField01"
        Me.txtField01.Left = 0.00!
        Me.txtField01.Top = 0.00!
        Me.txtField01.Width = 2.40!
        Me.txtField01.Height = 0.2!
        Me.txtField02.Name = "txtField02"
        Me.txtField02.Left = 2.50!
        Me.txtField02.Top = 0.00!
        Me.txtField02.Width = 2.40!
        Me.txtField02.Height = 0.2!
        Me.txtField03.Name = "txtField03"
        Me.txtField03.Left = 5.00!
        Me.txtField03.Top = 0.00!
        Me.txtField03.Width = 2.40!
        Me.txtField03.Height = 0.2!
        Me.txtField04.Name = "txtField04"
        Me.txtField04.Left = 0.00!
        Me.txtField04.Top = 0.22!
        Me.txtField04.Width = 2.40!
        Me.txtField04.Height = 0.2!
        Me.txtField05.Name = "txtField05"
        Me.txtField05.Left = 2.50!
        Me.txtField05.Top = 0.22!
        Me.txtField05.Width = 2.40!
        Me.txtField05.Height = 0.2!
        Me.txtField06.Name = "txtField06"
        Me.txtField06.Left = 5.00!
        Me.txtField06.Top = 0.22!
        Me.txtField06.Width = 2.40!
        Me.txtField06.Height = 0.2!
        Me.txtField07.Name = "txtField07"
        Me.txtField07.Left = 0.00!
        Me.txtField07.Top = 0.44!
        Me.txtField07.Width = 2.40!
        Me.txtField07.Height = 0.2!
        Me.txtField08.Name = "txtField08"
        Me.txtField08.Left = 2.50!
        Me.txtField08.Top = 0.44!
        Me.txtField08.Width = 2.40!
        Me.txtField08.Height = 0.2!
        Me.txtField09.Name = "txtField09"
        Me.txtField09.Left = 5.00!
        Me.txtField09.Top = 0.44!
        Me.txtField09.Width = 2.40!
        Me.txtField09.Height = 0.2!
        Me.txtField10.Name = "txtField10"
        Me.txtField10.Left = 0.00!
        Me.txtField10.Top = 0.66!
        Me.txtField10.Width = 2.40!
        Me.txtField10.Height = 0.2!
        Me.txtField11.Name = "txtField11"
        Me.txtField11.Left = 2.50!
        Me.txtField11.Top = 0.66!
        Me.txtField11.Width = 2.40!
        Me.txtField11.Height = 0.2!
        Me.txtField12.Name = "txtField12"
        Me.txtField12.Left = 5.00!
        Me.txtField12.Top = 0.66!
        Me.txtField12.Width = 2.40!
        Me.txtField12.Height = 0.2!
        Me.txtField13.Name = "txtField13"
        Me.txtField13.Left = 0.00!
        Me.txtField13.Top = 0.88!
        Me.txtField13.Width = 2.40!
        Me.txtField13.Height = 0.2!
        Me.txtField14.Name = "txtField14"
        Me.txtField14.Left = 2.50!
        Me.txtField14.Top = 0.88!
        Me.txtField14.Width = 2.40!
        Me.txtField14.Height = 0.2!
        Me.txtField15.Name = "txtField15"
        Me.txtField15.Left = 5.00!
        Me.txtField15.Top = 0.88!
        Me.txtField15.Width = 2.40!
        Me.txtField15.Height = 0.2!
        Me.txtField16.Name = "txtField16"
        Me.txtField16.Left = 0.00!
        Me.txtField16.Top = 1.10!
        Me.txtField16.Width = 2.40!
        Me.txtField16.Height = 0.2!
        Me.txtField17.Name = "txtField17"
        Me.txtField17.Left = 2.50!
        Me.txtField17.Top = 1.10!
        Me.txtField17.Width = 2.40!
        Me.txtField17.Height = 0.2!
        Me.txtField18.Name = "txtField18"
        Me.txtField18.Left = 5.00!
        Me.txtField18.Top = 1.10!
        Me.txtField18.Width = 2.40!
        Me.txtField18.Height = 0.2!
        Me.txtField19.Name = "txtField19"
        Me.txtField19.Left = 0.00!
        Me.txtField19.Top = 1.32!
        Me.txtField19.Width = 2.40!
        Me.txtField19.Height = 0.2!
        Me.txtField20.Name = "txtField20"
        Me.txtField20.Left = 2.50!
        Me.txtField20.Top = 1.32!
        Me.txtField20.Width = 2.40!
        Me.txtField20.Height = 0.2!
        Me.txtField21.Name = "txtField21"
        Me.txtField21.Left = 5.00!
        Me.txtField21.Top = 1.32!
        Me.txtField21.Width = 2.40!
        Me.txtField21.Height = 0.2!
        Me.txtDetailNote.Name = "txtDetailNote"
        Me.txtDetailNote.Left = 0.00!
        Me.txtDetailNote.Top = 1.54!
        Me.txtDetailNote.Width = 2.40!
        Me.txtDetailNote.Height = 0.2!
        Me.txtCaption.Name = "txtCaption"
        Me.txtCaption.Left = 2.50!
        Me.txtCaption.Top = 1.54!
        Me.txtCaption.Width = 2.40!
        Me.txtCaption.Height = 0.2!
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Left = 5.00!
        Me.lblHeader.Top = 1.54!
        Me.lblHeader.Width = 2.40!
        Me.lblHeader.Height = 0.2!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Left = 0.00!
        Me.txtNotes.Top = 1.76!
        Me.txtNotes.Width = 2.40!
        Me.txtNotes.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 2.50!
        Me.picLogo.Top = 1.76!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtDocumentTitle.Name = "txtDocumentTitle"
        Me.txtDocumentTitle.Left = 5.00!
        Me.txtDocumentTitle.Top = 1.76!
        Me.txtDocumentTitle.Width = 2.40!
        Me.txtDocumentTitle.Height = 0.2!
        Me.lblRectified.Name = "lblRectified"
        Me.lblRectified.Left = 0.00!
        Me.lblRectified.Top = 1.98!
        Me.lblRectified.Width = 2.40!
        Me.lblRectified.Height = 0.2!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 2.50!
        Me.txtCustomerName.Top = 1.98!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 5.00!
        Me.txtCompanyName.Top = 1.98!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.Left = 0.00!
        Me.txtCompanyAddress.Top = 2.20!
        Me.txtCompanyAddress.Width = 2.40!
        Me.txtCompanyAddress.Height = 0.2!
        Me.lblCompanyData.Name = "lblCompanyData"
        Me.lblCompanyData.Left = 2.50!
        Me.lblCompanyData.Top = 2.20!
        Me.lblCompanyData.Width = 2.40!
        Me.lblCompanyData.Height = 0.2!
        Me.txtCompanyTaxId.Name = "txtCompanyTaxId"
        Me.txtCompanyTaxId.Left = 5.00!
        Me.txtCompanyTaxId.Top = 2.20!
        Me.txtCompanyTaxId.Width = 2.40!
        Me.txtCompanyTaxId.Height = 0.2!
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Left = 0.00!
        Me.txtNumber.Top = 2.42!
        Me.txtNumber.Width = 2.40!
        Me.txtNumber.Height = 0.2!
        Me.barNumber.Name = "barNumber"
        Me.barNumber.Left = 2.50!
        Me.barNumber.Top = 2.42!
        Me.barNumber.Width = 2.40!
        Me.barNumber.Height = 0.2!
        Me.txtRectifiedNumber.Name = "txtRectifiedNumber"
        Me.txtRectifiedNumber.Left = 5.00!
        Me.txtRectifiedNumber.Top = 2.42!
        Me.txtRectifiedNumber.Width = 2.40!
        Me.txtRectifiedNumber.Height = 0.2!
        Me.txtPaymentMethod.Name = "txtPaymentMethod"
        Me.txtPaymentMethod.Left = 0.00!
        Me.txtPaymentMethod.Top = 2.64!
        Me.txtPaymentMethod.Width = 2.40!
        Me.txtPaymentMethod.Height = 0.2!
        Me.txtConcept.Name = "txtConcept"
        Me.txtConcept.Left = 2.50!
        Me.txtConcept.Top = 2.64!
        Me.txtConcept.Width = 2.40!
        Me.txtConcept.Height = 0.2!
        Me.txtAmountText.Name = "txtAmountText"
        Me.txtAmountText.Left = 5.00!
        Me.txtAmountText.Top = 2.64!
        Me.txtAmountText.Width = 2.40!
        Me.txtAmountText.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 0.00!
        Me.txtAmountInWords.Top = 2.86!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtConceptDetail.Name = "txtConceptDetail"
        Me.txtConceptDetail.Left = 2.50!
        Me.txtConceptDetail.Top = 2.86!
        Me.txtConceptDetail.Width = 2.40!
        Me.txtConceptDetail.Height = 0.2!
        Me.txtPayer.Name = "txtPayer"
        Me.txtPayer.Left = 5.00!
        Me.txtPayer.Top = 2.86!
        Me.txtPayer.Width = 2.40!
        Me.txtPayer.Height = 0.2!
        Me.txtPayerId.Name = "txtPayerId"
        Me.txtPayerId.Left = 0.00!
        Me.txtPayerId.Top = 3.08!
        Me.txtPayerId.Width = 2.40!
        Me.txtPayerId.Height = 0.2!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 2.50!
        Me.txtDueDate.Top = 3.08!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.2!
        Me.txtIssueDate.Name = "txtIssueDate"
        Me.txtIssueDate.Left = 5.00!
        Me.txtIssueDate.Top = 3.08!
        Me.txtIssueDate.Width = 2.40!
        Me.txtIssueDate.Height = 0.2!
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Left = 0.00!
        Me.lblDueDate.Top = 3.30!
        Me.lblDueDate.Width = 2.40!
        Me.lblDueDate.Height = 0.2!
        Me.lblIssueDate.Name = "lblIssueDate"
        Me.lblIssueDate.Left = 2.50!
        Me.lblIssueDate.Top = 3.30!
        Me.lblIssueDate.Width = 2.40!
        Me.lblIssueDate.Height = 0.2!
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtLineNo, Me.txtDescription, Me.txtRate, Me.txtQuantity, Me.txtPrice, Me.txtAmount, Me.txtUnit})
        Me.DetailSection.Height = 0.66!
        Me.DetailSection.Name = "DetailSection"
        Me.txtLineNo.Name = "txtLineNo"
        Me.txtLineNo.Left = 0.00!
        Me.txtLineNo.Top = 0.00!
        Me.txtLineNo.Width = 2.40!
        Me.txtLineNo.Height = 0.2!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 2.50!
        Me.txtDescription.Top = 0.00!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.2!
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Left = 5.00!
        Me.txtRate.Top = 0.00!
        Me.txtRate.Width = 2.40!
        Me.txtRate.Height = 0.2!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 0.00!
        Me.txtQuantity.Top = 0.22!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.2!
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Left = 2.50!
        Me.txtPrice.Top = 0.22!
        Me.txtPrice.Width = 2.40!
        Me.txtPrice.Height = 0.2!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 5.00!
        Me.txtAmount.Top = 0.22!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 0.00!
        Me.txtUnit.Top = 0.44!
        Me.txtUnit.Width = 2.40!
        Me.txtUnit.Height = 0.2!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtReceiptNo, Me.txtTotal, Me.txtDiscount, Me.txtNet, Me.txtTax, Me.txtAdditions, Me.txtPaid, Me.txtPaidInWords, Me.txtTaxNumber, Me.txtCustomer, Me.txtAmountPaid, Me.lblCopy, Me.lblHeaderNote, Me.lblFooter, Me.lblPaymentInfo, Me.txtReference})
        Me.PageFooter.Height = 1.32!
        Me.PageFooter.Name = "PageFooter"
        Me.txtReceiptNo.Name = "txtReceiptNo"
        Me.txtReceiptNo.Left = 0.00!
        Me.txtReceiptNo.Top = 0.00!
        Me.txtReceiptNo.Width = 2.40!
        Me.txtReceiptNo.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 2.50!
        Me.txtTotal.Top = 0.00!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.2!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 5.00!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.txtNet.Name = "txtNet"
        Me.txtNet.Left = 0.00!
        Me.txtNet.Top = 0.22!
        Me.txtNet.Width = 2.40!
        Me.txtNet.Height = 0.2!
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Left = 2.50!
        Me.txtTax.Top = 0.22!
        Me.txtTax.Width = 2.40!
        Me.txtTax.Height = 0.2!
        Me.txtAdditions.Name = "txtAdditions"
        Me.txtAdditions.Left = 5.00!
        Me.txtAdditions.Top = 0.22!
        Me.txtAdditions.Width = 2.40!
        Me.txtAdditions.Height = 0.2!
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Left = 0.00!
        Me.txtPaid.Top = 0.44!
        Me.txtPaid.Width = 2.40!
        Me.txtPaid.Height = 0.2!
        Me.txtPaidInWords.Name = "txtPaidInWords"
        Me.txtPaidInWords.Left = 2.50!
        Me.txtPaidInWords.Top = 0.44!
        Me.txtPaidInWords.Width = 2.40!
        Me.txtPaidInWords.Height = 0.2!
        Me.txtTaxNumber.Name = "txtTaxNumber"
        Me.txtTaxNumber.Left = 5.00!
        Me.txtTaxNumber.Top = 0.44!
        Me.txtTaxNumber.Width = 2.40!
        Me.txtTaxNumber.Height = 0.2!
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Left = 0.00!
        Me.txtCustomer.Top = 0.66!
        Me.txtCustomer.Width = 2.40!
        Me.txtCustomer.Height = 0.2!
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.Left = 2.50!
        Me.txtAmountPaid.Top = 0.66!
        Me.txtAmountPaid.Width = 2.40!
        Me.txtAmountPaid.Height = 0.2!
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Left = 5.00!
        Me.lblCopy.Top = 0.66!
        Me.lblCopy.Width = 2.40!
        Me.lblCopy.Height = 0.2!
        Me.lblHeaderNote.Name = "lblHeaderNote"
        Me.lblHeaderNote.Left = 0.00!
        Me.lblHeaderNote.Top = 0.88!
        Me.lblHeaderNote.Width = 2.40!
        Me.lblHeaderNote.Height = 0.2!
        Me.lblFooter.Name = "lblFooter"
        Me.lblFooter.Left = 2.50!
        Me.lblFooter.Top = 0.88!
        Me.lblFooter.Width = 2.40!
        Me.lblFooter.Height = 0.2!
        Me.lblPaymentInfo.Name = "lblPaymentInfo"
        Me.lblPaymentInfo.Left = 5.00!
        Me.lblPaymentInfo.Top = 0.88!
        Me.lblPaymentInfo.Width = 2.40!
        Me.lblPaymentInfo.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 0.00!
        Me.txtReference.Top = 1.10!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.Sections.Add(Me.PageHeaderSection)
        Me.Sections.Add(Me.DetailSection)
        Me.Sections.Add(Me.PageFooter)
    End Sub
End Class
