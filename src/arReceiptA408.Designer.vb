<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptA408
	Inherits DataDynamics.ActiveReports.ActiveReport

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		MyBase.Dispose(disposing)
	End Sub

	Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
	Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
	Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
	Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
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
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPayCheque As DataDynamics.ActiveReports.Label
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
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
	Friend WithEvents Line7 As DataDynamics.ActiveReports.Line

	Private _pageIndex As Integer
	Private _runningTotal As Double
	Private _pageCount As Integer
	Private _lookupKey As Integer
	Private _sessionId As Integer = Global.Support.RowCountReader.GetLimit(Global.Support.ReportContext.ActiveDocument.GetCurrent().GetSessionId())

    Friend WithEvents FieldBox01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox09 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox25 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox26 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox27 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblClientName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCustomerName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDeliveryDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDueDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooterNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceivedFrom As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReference As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSubTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtAdvance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountReceived As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChequeNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientRegistration As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeduction As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLegalInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentMode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReferenceNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.CustomerNameBox = New DataDynamics.ActiveReports.TextBox()
        Me.ItemQuantityBox = New DataDynamics.ActiveReports.TextBox()
        Me.ItemTotalBox = New DataDynamics.ActiveReports.TextBox()
        Me.FooterNoteLabel = New DataDynamics.ActiveReports.Label()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox01 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox02 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox03 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox04 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox05 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox06 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox07 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox08 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox09 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox10 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox11 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox12 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox13 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox14 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox18 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox19 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox20 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox21 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox22 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox23 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox24 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox25 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox26 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox27 = New DataDynamics.ActiveReports.TextBox()
        Me.lblClientName = New DataDynamics.ActiveReports.Label()
        Me.lblDeliveryDate = New DataDynamics.ActiveReports.Label()
        Me.lblDueDate = New DataDynamics.ActiveReports.Label()
        Me.lblReference = New DataDynamics.ActiveReports.Label()
        Me.lblSubTitle = New DataDynamics.ActiveReports.Label()
        Me.lblTitle = New DataDynamics.ActiveReports.Label()
        Me.txtClientAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientCity = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientName = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientRegistration = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientTaxId = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomer = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtLegalInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentMode = New DataDynamics.ActiveReports.TextBox()
        Me.txtReferenceNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblCustomerName = New DataDynamics.ActiveReports.Label()
        Me.lblFooterNote = New DataDynamics.ActiveReports.Label()
        Me.lblHeaderNote = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptNo = New DataDynamics.ActiveReports.Label()
        Me.lblReceivedFrom = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtAdvance = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountReceived = New DataDynamics.ActiveReports.TextBox()
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox()
        Me.txtChequeNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeduction = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.CustomerNameBox, Me.ItemQuantityBox, Me.ItemTotalBox, Me.FooterNoteLabel, Me.txtAddress, Me.FieldBox01, Me.FieldBox02, Me.FieldBox03, Me.FieldBox04, Me.FieldBox05, Me.FieldBox06, Me.FieldBox07, Me.FieldBox08, Me.FieldBox09, Me.FieldBox10, Me.FieldBox11, Me.FieldBox12, Me.FieldBox13, Me.FieldBox14, Me.FieldBox15, Me.FieldBox16, Me.FieldBox17, Me.FieldBox18, Me.FieldBox19, Me.FieldBox20, Me.FieldBox21, Me.FieldBox22, Me.FieldBox23, Me.FieldBox24, Me.FieldBox25, Me.FieldBox26, Me.FieldBox27, Me.lblClientName, Me.lblDeliveryDate, Me.lblDueDate, Me.lblReference, Me.lblSubTitle, Me.lblTitle, Me.txtClientAddress, Me.txtClientCity, Me.txtClientName, Me.txtClientPhone, Me.txtClientRegistration, Me.txtClientTaxId, Me.txtCompanyName, Me.txtContact, Me.txtCustomer, Me.txtDeliveryAddress, Me.txtDeliveryDate, Me.txtDueDate, Me.txtLegalInfo, Me.txtNotes, Me.txtPaymentMode, Me.txtReferenceNumber})
        Me.PageHeader1.Height = 4.01!
        Me.PageHeader1.Name = "PageHeader1"
        Me.CustomerNameBox.Name = "CustomerNameBox"
        Me.CustomerNameBox.Left = 0.00!
        Me.CustomerNameBox.Top = 0.00!
        Me.CustomerNameBox.Width = 2.40!
        Me.CustomerNameBox.Height = 0.2!
        Me.ItemQuantityBox.Name = "ItemQuantityBox"
        Me.ItemQuantityBox.Left = 2.50!
        Me.ItemQuantityBox.Top = 0.00!
        Me.ItemQuantityBox.Width = 2.40!
        Me.ItemQuantityBox.Height = 0.2!
        Me.ItemTotalBox.Name = "ItemTotalBox"
        Me.ItemTotalBox.Left = 5.00!
        Me.ItemTotalBox.Top = 0.00!
        Me.ItemTotalBox.Width = 2.40!
        Me.ItemTotalBox.Height = 0.2!
        Me.FooterNoteLabel.Name = "FooterNoteLabel"
        Me.FooterNoteLabel.Left = 0.00!
        Me.FooterNoteLabel.Top = 0.22!
        Me.FooterNoteLabel.Width = 2.40!
        Me.FooterNoteLabel.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 2.50!
        Me.txtAddress.Top = 0.22!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.FieldBox01.Name = "FieldBox01"
        Me.FieldBox01.Left = 5.00!
        Me.FieldBox01.Top = 0.22!
        Me.FieldBox01.Width = 2.40!
        Me.FieldBox01.Height = 0.2!
        Me.FieldBox02.Name = "FieldBox02"
        Me.FieldBox02.Left = 0.00!
        Me.FieldBox02.Top = 0.44!
        Me.FieldBox02.Width = 2.40!
        Me.FieldBox02.Height = 0.2!
        Me.FieldBox03.Name = "FieldBox03"
        Me.FieldBox03.Left = 2.50!
        Me.FieldBox03.Top = 0.44!
        Me.FieldBox03.Width = 2.40!
        Me.FieldBox03.Height = 0.2!
        Me.FieldBox04.Name = "FieldBox04"
        Me.FieldBox04.Left = 5.00!
        Me.FieldBox04.Top = 0.44!
        Me.FieldBox04.Width = 2.40!
        Me.FieldBox04.Height = 0.2!
        Me.FieldBox05.Name = "FieldBox05"
        Me.FieldBox05.Left = 0.00!
        Me.FieldBox05.Top = 0.66!
        Me.FieldBox05.Width = 2.40!
        Me.FieldBox05.Height = 0.2!
        Me.FieldBox06.Name = "FieldBox06"
        Me.FieldBox06.Left = 2.50!
        Me.FieldBox06.Top = 0.66!
        Me.FieldBox06.Width = 2.40!
        Me.FieldBox06.Height = 0.2!
        Me.FieldBox07.Name = "FieldBox07"
        Me.FieldBox07.Left = 5.00!
        Me.FieldBox07.Top = 0.66!
        Me.FieldBox07.Width = 2.40!
        Me.FieldBox07.Height = 0.2!
        Me.FieldBox08.Name = "FieldBox08"
        Me.FieldBox08.Left = 0.00!
        Me.FieldBox08.Top = 0.88!
        Me.FieldBox08.Width = 2.40!
        Me.FieldBox08.Height = 0.2!
        Me.FieldBox09.Name = "FieldBox09"
        Me.FieldBox09.Left = 2.50!
        Me.FieldBox09.Top = 0.88!
        Me.FieldBox09.Width = 2.40!
        Me.FieldBox09.Height = 0.2!
        Me.FieldBox10.Name = "FieldBox10"
        Me.FieldBox10.Left = 5.00!
        Me.FieldBox10.Top = 0.88!
        Me.FieldBox10.Width = 2.40!
        Me.FieldBox10.Height = 0.2!
        Me.FieldBox11.Name = "FieldBox11"
        Me.FieldBox11.Left = 0.00!
        Me.FieldBox11.Top = 1.10!
        Me.FieldBox11.Width = 2.40!
        Me.FieldBox11.Height = 0.2!
        Me.FieldBox12.Name = "FieldBox12"
        Me.FieldBox12.Left = 2.50!
        Me.FieldBox12.Top = 1.10!
        Me.FieldBox12.Width = 2.40!
        Me.FieldBox12.Height = 0.2!
        Me.FieldBox13.Name = "FieldBox13"
        Me.FieldBox13.Left = 5.00!
        Me.FieldBox13.Top = 1.10!
        Me.FieldBox13.Width = 2.40!
        Me.FieldBox13.Height = 0.2!
        Me.FieldBox14.Name = "FieldBox14"
        Me.FieldBox14.Left = 0.00!
        Me.FieldBox14.Top = 1.32!
        Me.FieldBox14.Width = 2.40!
        Me.FieldBox14.Height = 0.2!
        Me.FieldBox15.Name = "FieldBox15"
        Me.FieldBox15.Left = 2.50!
        Me.FieldBox15.Top = 1.32!
        Me.FieldBox15.Width = 2.40!
        Me.FieldBox15.Height = 0.2!
        Me.FieldBox16.Name = "FieldBox16"
        Me.FieldBox16.Left = 5.00!
        Me.FieldBox16.Top = 1.32!
        Me.FieldBox16.Width = 2.40!
        Me.FieldBox16.Height = 0.2!
        Me.FieldBox17.Name = "FieldBox17"
        Me.FieldBox17.Left = 0.00!
        Me.FieldBox17.Top = 1.54!
        Me.FieldBox17.Width = 2.40!
        Me.FieldBox17.Height = 0.2!
        Me.FieldBox18.Name = "FieldBox18"
        Me.FieldBox18.Left = 2.50!
        Me.FieldBox18.Top = 1.54!
        Me.FieldBox18.Width = 2.40!
        Me.FieldBox18.Height = 0.2!
        Me.FieldBox19.Name = "FieldBox19"
        Me.FieldBox19.Left = 5.00!
        Me.FieldBox19.Top = 1.54!
        Me.FieldBox19.Width = 2.40!
        Me.FieldBox19.Height = 0.2!
        Me.FieldBox20.Name = "FieldBox20"
        Me.FieldBox20.Left = 0.00!
        Me.FieldBox20.Top = 1.76!
        Me.FieldBox20.Width = 2.40!
        Me.FieldBox20.Height = 0.2!
        Me.FieldBox21.Name = "FieldBox21"
        Me.FieldBox21.Left = 2.50!
        Me.FieldBox21.Top = 1.76!
        Me.FieldBox21.Width = 2.40!
        Me.FieldBox21.Height = 0.2!
        Me.FieldBox22.Name = "FieldBox22"
        Me.FieldBox22.Left = 5.00!
        Me.FieldBox22.Top = 1.76!
        Me.FieldBox22.Width = 2.40!
        Me.FieldBox22.Height = 0.2!
        Me.FieldBox23.Name = "FieldBox23"
        Me.FieldBox23.Left = 0.00!
        Me.FieldBox23.Top = 1.98!
        Me.FieldBox23.Width = 2.40!
        Me.FieldBox23.Height = 0.2!
        Me.FieldBox24.Name = "FieldBox24"
        Me.FieldBox24.Left = 2.50!
        Me.FieldBox24.Top = 1.98!
        Me.FieldBox24.Width = 2.40!
        Me.FieldBox24.Height = 0.2!
        Me.FieldBox25.Name = "FieldBox25"
        Me.FieldBox25.Left = 5.00!
        Me.FieldBox25.Top = 1.98!
        Me.FieldBox25.Width = 2.40!
        Me.FieldBox25.Height = 0.2!
        Me.FieldBox26.Name = "FieldBox26"
        Me.FieldBox26.Left = 0.00!
        Me.FieldBox26.Top = 2.20!
        Me.FieldBox26.Width = 2.40!
        Me.FieldBox26.Height = 0.2!
        Me.FieldBox27.Name = "FieldBox27"
        Me.FieldBox27.Left = 2.50!
        Me.FieldBox27.Top = 2.20!
        Me.FieldBox27.Width = 2.40!
        Me.FieldBox27.Height = 0.2!
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Left = 5.00!
        Me.lblClientName.Top = 2.20!
        Me.lblClientName.Width = 2.40!
        Me.lblClientName.Height = 0.2!
        Me.lblDeliveryDate.Name = "lblDeliveryDate"
        Me.lblDeliveryDate.Left = 0.00!
        Me.lblDeliveryDate.Top = 2.42!
        Me.lblDeliveryDate.Width = 2.40!
        Me.lblDeliveryDate.Height = 0.2!
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Left = 2.50!
        Me.lblDueDate.Top = 2.42!
        Me.lblDueDate.Width = 2.40!
        Me.lblDueDate.Height = 0.2!
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Left = 5.00!
        Me.lblReference.Top = 2.42!
        Me.lblReference.Width = 2.40!
        Me.lblReference.Height = 0.2!
        Me.lblSubTitle.Name = "lblSubTitle"
        Me.lblSubTitle.Left = 0.00!
        Me.lblSubTitle.Top = 2.64!
        Me.lblSubTitle.Width = 2.40!
        Me.lblSubTitle.Height = 0.2!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Left = 2.50!
        Me.lblTitle.Top = 2.64!
        Me.lblTitle.Width = 2.40!
        Me.lblTitle.Height = 0.2!
        Me.txtClientAddress.Name = "txtClientAddress"
        Me.txtClientAddress.Left = 5.00!
        Me.txtClientAddress.Top = 2.64!
        Me.txtClientAddress.Width = 2.40!
        Me.txtClientAddress.Height = 0.2!
        Me.txtClientCity.Name = "txtClientCity"
        Me.txtClientCity.Left = 0.00!
        Me.txtClientCity.Top = 2.86!
        Me.txtClientCity.Width = 2.40!
        Me.txtClientCity.Height = 0.2!
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Left = 2.50!
        Me.txtClientName.Top = 2.86!
        Me.txtClientName.Width = 2.40!
        Me.txtClientName.Height = 0.2!
        Me.txtClientPhone.Name = "txtClientPhone"
        Me.txtClientPhone.Left = 5.00!
        Me.txtClientPhone.Top = 2.86!
        Me.txtClientPhone.Width = 2.40!
        Me.txtClientPhone.Height = 0.2!
        Me.txtClientRegistration.Name = "txtClientRegistration"
        Me.txtClientRegistration.Left = 0.00!
        Me.txtClientRegistration.Top = 3.08!
        Me.txtClientRegistration.Width = 2.40!
        Me.txtClientRegistration.Height = 0.2!
        Me.txtClientTaxId.Name = "txtClientTaxId"
        Me.txtClientTaxId.Left = 2.50!
        Me.txtClientTaxId.Top = 3.08!
        Me.txtClientTaxId.Width = 2.40!
        Me.txtClientTaxId.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 5.00!
        Me.txtCompanyName.Top = 3.08!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Left = 0.00!
        Me.txtContact.Top = 3.30!
        Me.txtContact.Width = 2.40!
        Me.txtContact.Height = 0.2!
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Left = 2.50!
        Me.txtCustomer.Top = 3.30!
        Me.txtCustomer.Width = 2.40!
        Me.txtCustomer.Height = 0.2!
        Me.txtDeliveryAddress.Name = "txtDeliveryAddress"
        Me.txtDeliveryAddress.Left = 5.00!
        Me.txtDeliveryAddress.Top = 3.30!
        Me.txtDeliveryAddress.Width = 2.40!
        Me.txtDeliveryAddress.Height = 0.2!
        Me.txtDeliveryDate.Name = "txtDeliveryDate"
        Me.txtDeliveryDate.Left = 0.00!
        Me.txtDeliveryDate.Top = 3.52!
        Me.txtDeliveryDate.Width = 2.40!
        Me.txtDeliveryDate.Height = 0.2!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 2.50!
        Me.txtDueDate.Top = 3.52!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.2!
        Me.txtLegalInfo.Name = "txtLegalInfo"
        Me.txtLegalInfo.Left = 5.00!
        Me.txtLegalInfo.Top = 3.52!
        Me.txtLegalInfo.Width = 2.40!
        Me.txtLegalInfo.Height = 0.2!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Left = 0.00!
        Me.txtNotes.Top = 3.74!
        Me.txtNotes.Width = 2.40!
        Me.txtNotes.Height = 0.2!
        Me.txtPaymentMode.Name = "txtPaymentMode"
        Me.txtPaymentMode.Left = 2.50!
        Me.txtPaymentMode.Top = 3.74!
        Me.txtPaymentMode.Width = 2.40!
        Me.txtPaymentMode.Height = 0.2!
        Me.txtReferenceNumber.Name = "txtReferenceNumber"
        Me.txtReferenceNumber.Left = 5.00!
        Me.txtReferenceNumber.Top = 3.74!
        Me.txtReferenceNumber.Width = 2.40!
        Me.txtReferenceNumber.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUnit, Me.txtPrice, Me.txtDescription, Me.txtLineNo, Me.txtLineTotal, Me.txtQuantity, Me.txtTaxAmount})
        Me.Detail1.Height = 0.71!
        Me.Detail1.Name = "Detail1"
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 0.00!
        Me.txtUnit.Top = 0.00!
        Me.txtUnit.Width = 2.40!
        Me.txtUnit.Height = 0.2!
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Left = 2.50!
        Me.txtPrice.Top = 0.00!
        Me.txtPrice.Width = 2.40!
        Me.txtPrice.Height = 0.2!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 5.00!
        Me.txtDescription.Top = 0.00!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.2!
        Me.txtLineNo.Name = "txtLineNo"
        Me.txtLineNo.Left = 0.00!
        Me.txtLineNo.Top = 0.22!
        Me.txtLineNo.Width = 2.40!
        Me.txtLineNo.Height = 0.2!
        Me.txtLineTotal.Name = "txtLineTotal"
        Me.txtLineTotal.Left = 2.50!
        Me.txtLineTotal.Top = 0.22!
        Me.txtLineTotal.Width = 2.40!
        Me.txtLineTotal.Height = 0.2!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 5.00!
        Me.txtQuantity.Top = 0.22!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.2!
        Me.txtTaxAmount.Name = "txtTaxAmount"
        Me.txtTaxAmount.Left = 0.00!
        Me.txtTaxAmount.Top = 0.44!
        Me.txtTaxAmount.Width = 2.40!
        Me.txtTaxAmount.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDiscount, Me.lblCompanyName, Me.lblCustomerName, Me.lblFooterNote, Me.lblHeaderNote, Me.lblReceiptNo, Me.lblReceivedFrom, Me.picLogo, Me.txtAdvance, Me.txtAmountInWords, Me.txtAmountReceived, Me.txtBalance, Me.txtChequeNo, Me.txtDeduction, Me.txtInvoiceNo, Me.txtRemarks, Me.txtTotalAmount})
        Me.PageFooter1.Height = 1.37!
        Me.PageFooter1.Name = "PageFooter1"
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Left = 2.50!
        Me.lblCompanyName.Top = 0.00!
        Me.lblCompanyName.Width = 2.40!
        Me.lblCompanyName.Height = 0.2!
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Left = 5.00!
        Me.lblCustomerName.Top = 0.00!
        Me.lblCustomerName.Width = 2.40!
        Me.lblCustomerName.Height = 0.2!
        Me.lblFooterNote.Name = "lblFooterNote"
        Me.lblFooterNote.Left = 0.00!
        Me.lblFooterNote.Top = 0.22!
        Me.lblFooterNote.Width = 2.40!
        Me.lblFooterNote.Height = 0.2!
        Me.lblHeaderNote.Name = "lblHeaderNote"
        Me.lblHeaderNote.Left = 2.50!
        Me.lblHeaderNote.Top = 0.22!
        Me.lblHeaderNote.Width = 2.40!
        Me.lblHeaderNote.Height = 0.2!
        Me.lblReceiptNo.Name = "lblReceiptNo"
        Me.lblReceiptNo.Left = 5.00!
        Me.lblReceiptNo.Top = 0.22!
        Me.lblReceiptNo.Width = 2.40!
        Me.lblReceiptNo.Height = 0.2!
        Me.lblReceivedFrom.Name = "lblReceivedFrom"
        Me.lblReceivedFrom.Left = 0.00!
        Me.lblReceivedFrom.Top = 0.44!
        Me.lblReceivedFrom.Width = 2.40!
        Me.lblReceivedFrom.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 2.50!
        Me.picLogo.Top = 0.44!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.Left = 5.00!
        Me.txtAdvance.Top = 0.44!
        Me.txtAdvance.Width = 2.40!
        Me.txtAdvance.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 0.00!
        Me.txtAmountInWords.Top = 0.66!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtAmountReceived.Name = "txtAmountReceived"
        Me.txtAmountReceived.Left = 2.50!
        Me.txtAmountReceived.Top = 0.66!
        Me.txtAmountReceived.Width = 2.40!
        Me.txtAmountReceived.Height = 0.2!
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Left = 5.00!
        Me.txtBalance.Top = 0.66!
        Me.txtBalance.Width = 2.40!
        Me.txtBalance.Height = 0.2!
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Left = 0.00!
        Me.txtChequeNo.Top = 0.88!
        Me.txtChequeNo.Width = 2.40!
        Me.txtChequeNo.Height = 0.2!
        Me.txtDeduction.Name = "txtDeduction"
        Me.txtDeduction.Left = 2.50!
        Me.txtDeduction.Top = 0.88!
        Me.txtDeduction.Width = 2.40!
        Me.txtDeduction.Height = 0.2!
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Left = 5.00!
        Me.txtInvoiceNo.Top = 0.88!
        Me.txtInvoiceNo.Width = 2.40!
        Me.txtInvoiceNo.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 0.00!
        Me.txtRemarks.Top = 1.10!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Left = 2.50!
        Me.txtTotalAmount.Top = 1.10!
        Me.txtTotalAmount.Width = 2.40!
        Me.txtTotalAmount.Height = 0.2!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
