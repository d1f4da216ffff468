<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arQuotationA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeaderBand As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailBand As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterBand As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderEng As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtProductID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDateQuotation As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Friend WithEvents txtQuotationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
    Friend WithEvents Label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line28 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents Label35 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents txtDateDeliver As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDateDeliver As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label45 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label21 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label43 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblBidderName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label20 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPrintDateQuotation As DataDynamics.ActiveReports.Label
    Friend WithEvents Label36 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtContactPerson As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSubject As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picBidder As DataDynamics.ActiveReports.Picture
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    Friend WithEvents Label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox

    Private _pageIndex As Integer
    Private _itemTotal As Double
    Private _rowCount As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents txtSerialNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalHT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemise As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAPayer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblRemise As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAcompte As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRetenue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtResteAPayer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMontantLettres As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblTampon As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBanque As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBanque As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblRib As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRib As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblIban As DataDynamics.ActiveReports.Label
    Friend WithEvents txtIban As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblSignatureClient As DataDynamics.ActiveReports.Label
    Friend WithEvents boxSignatureClient As DataDynamics.ActiveReports.Shape
    Friend WithEvents lblSignatureSociete As DataDynamics.ActiveReports.Label
    Friend WithEvents boxSignatureSociete As DataDynamics.ActiveReports.Shape
    Friend WithEvents lblBonPourAccord As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDateAccord As DataDynamics.ActiveReports.Label
    Friend WithEvents lblConditions As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyFooter As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPostal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhoneNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtManName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVatNum As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxOffice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtManager As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillToName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFaxNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuotationDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOrderDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTerms As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTerms As DataDynamics.ActiveReports.Label
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox9 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox25 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox26 As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderBand = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailBand = New DataDynamics.ActiveReports.Detail()
        Me.PageFooterBand = New DataDynamics.ActiveReports.PageFooter()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyFooter = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCity = New DataDynamics.ActiveReports.TextBox()
        Me.txtPostal = New DataDynamics.ActiveReports.TextBox()
        Me.txtPhoneNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtManName = New DataDynamics.ActiveReports.TextBox()
        Me.txtVatNum = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxOffice = New DataDynamics.ActiveReports.TextBox()
        Me.txtManager = New DataDynamics.ActiveReports.TextBox()
        Me.txtBillToName = New DataDynamics.ActiveReports.TextBox()
        Me.txtFaxNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuotationDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtOrderDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtTerms = New DataDynamics.ActiveReports.TextBox()
        Me.lblTerms = New DataDynamics.ActiveReports.Label()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox3 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox8 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox9 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox10 = New DataDynamics.ActiveReports.TextBox()
        Me.RemarksBox = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox11 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox12 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox13 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox14 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox18 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox19 = New DataDynamics.ActiveReports.TextBox()
        Me.QuotationNumberBox = New DataDynamics.ActiveReports.TextBox()
        Me.SignatureBox = New DataDynamics.ActiveReports.TextBox()
        Me.ValidityBox = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox20 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox21 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox22 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox23 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox24 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox25 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox26 = New DataDynamics.ActiveReports.TextBox()
        Me.txtSerialNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtRate = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalHT = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemise = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAPayer = New DataDynamics.ActiveReports.TextBox()
        Me.lblRemise = New DataDynamics.ActiveReports.Label()
        Me.txtAcompte = New DataDynamics.ActiveReports.TextBox()
        Me.txtRetenue = New DataDynamics.ActiveReports.TextBox()
        Me.txtResteAPayer = New DataDynamics.ActiveReports.TextBox()
        Me.txtMontantLettres = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.lblTampon = New DataDynamics.ActiveReports.Label()
        Me.lblDate = New DataDynamics.ActiveReports.Label()
        Me.lblBanque = New DataDynamics.ActiveReports.Label()
        Me.txtBanque = New DataDynamics.ActiveReports.TextBox()
        Me.lblRib = New DataDynamics.ActiveReports.Label()
        Me.txtRib = New DataDynamics.ActiveReports.TextBox()
        Me.lblIban = New DataDynamics.ActiveReports.Label()
        Me.txtIban = New DataDynamics.ActiveReports.TextBox()
        Me.lblSignatureClient = New DataDynamics.ActiveReports.Label()
        Me.boxSignatureClient = New DataDynamics.ActiveReports.Shape()
        Me.lblSignatureSociete = New DataDynamics.ActiveReports.Label()
        Me.boxSignatureSociete = New DataDynamics.ActiveReports.Shape()
        Me.lblBonPourAccord = New DataDynamics.ActiveReports.Label()
        Me.lblDateAccord = New DataDynamics.ActiveReports.Label()
        Me.lblConditions = New DataDynamics.ActiveReports.Label()
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.picLogo, Me.txtCompanyName, Me.txtInfo, Me.txtCompanyInfo, Me.txtCompanyFooter, Me.txtAddress, Me.txtCity, Me.txtPostal, Me.txtPhoneNumber, Me.txtManName, Me.txtVatNum, Me.txtTaxOffice, Me.txtManager, Me.txtBillToName, Me.txtFaxNumber, Me.txtQuotationDate, Me.txtOrderDate, Me.txtDeliveryDate, Me.txtTerms, Me.lblTerms, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.TextBox9, Me.TextBox10, Me.RemarksBox, Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.QuotationNumberBox, Me.SignatureBox, Me.ValidityBox, Me.TextBox20, Me.TextBox21, Me.TextBox22, Me.TextBox23, Me.TextBox24, Me.TextBox25, Me.TextBox26})
        Me.PageHeaderBand.Height = 3.82!
        Me.PageHeaderBand.Name = "PageHeaderBand"
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 0.00!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 2.50!
        Me.txtCompanyName.Top = 0.00!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.Left = 5.00!
        Me.txtInfo.Top = 0.00!
        Me.txtInfo.Width = 2.40!
        Me.txtInfo.Height = 0.2!
        Me.txtCompanyInfo.Name = "txtCompanyInfo"
        Me.txtCompanyInfo.Left = 0.00!
        Me.txtCompanyInfo.Top = 0.22!
        Me.txtCompanyInfo.Width = 2.40!
        Me.txtCompanyInfo.Height = 0.2!
        Me.txtCompanyFooter.Name = "txtCompanyFooter"
        Me.txtCompanyFooter.Left = 2.50!
        Me.txtCompanyFooter.Top = 0.22!
        Me.txtCompanyFooter.Width = 2.40!
        Me.txtCompanyFooter.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 5.00!
        Me.txtAddress.Top = 0.22!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Left = 0.00!
        Me.txtCity.Top = 0.44!
        Me.txtCity.Width = 2.40!
        Me.txtCity.Height = 0.2!
        Me.txtPostal.Name = "txtPostal"
        Me.txtPostal.Left = 2.50!
        Me.txtPostal.Top = 0.44!
        Me.txtPostal.Width = 2.40!
        Me.txtPostal.Height = 0.2!
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Left = 5.00!
        Me.txtPhoneNumber.Top = 0.44!
        Me.txtPhoneNumber.Width = 2.40!
        Me.txtPhoneNumber.Height = 0.2!
        Me.txtManName.Name = "txtManName"
        Me.txtManName.Left = 0.00!
        Me.txtManName.Top = 0.66!
        Me.txtManName.Width = 2.40!
        Me.txtManName.Height = 0.2!
        Me.txtVatNum.Name = "txtVatNum"
        Me.txtVatNum.Left = 2.50!
        Me.txtVatNum.Top = 0.66!
        Me.txtVatNum.Width = 2.40!
        Me.txtVatNum.Height = 0.2!
        Me.txtTaxOffice.Name = "txtTaxOffice"
        Me.txtTaxOffice.Left = 5.00!
        Me.txtTaxOffice.Top = 0.66!
        Me.txtTaxOffice.Width = 2.40!
        Me.txtTaxOffice.Height = 0.2!
        Me.txtManager.Name = "txtManager"
        Me.txtManager.Left = 0.00!
        Me.txtManager.Top = 0.88!
        Me.txtManager.Width = 2.40!
        Me.txtManager.Height = 0.2!
        Me.txtBillToName.Name = "txtBillToName"
        Me.txtBillToName.Left = 2.50!
        Me.txtBillToName.Top = 0.88!
        Me.txtBillToName.Width = 2.40!
        Me.txtBillToName.Height = 0.2!
        Me.txtFaxNumber.Name = "txtFaxNumber"
        Me.txtFaxNumber.Left = 5.00!
        Me.txtFaxNumber.Top = 0.88!
        Me.txtFaxNumber.Width = 2.40!
        Me.txtFaxNumber.Height = 0.2!
        Me.txtQuotationDate.Name = "txtQuotationDate"
        Me.txtQuotationDate.Left = 0.00!
        Me.txtQuotationDate.Top = 1.10!
        Me.txtQuotationDate.Width = 2.40!
        Me.txtQuotationDate.Height = 0.2!
        Me.txtOrderDate.Name = "txtOrderDate"
        Me.txtOrderDate.Left = 2.50!
        Me.txtOrderDate.Top = 1.10!
        Me.txtOrderDate.Width = 2.40!
        Me.txtOrderDate.Height = 0.2!
        Me.txtDeliveryDate.Name = "txtDeliveryDate"
        Me.txtDeliveryDate.Left = 5.00!
        Me.txtDeliveryDate.Top = 1.10!
        Me.txtDeliveryDate.Width = 2.40!
        Me.txtDeliveryDate.Height = 0.2!
        Me.txtTerms.Name = "txtTerms"
        Me.txtTerms.Left = 0.00!
        Me.txtTerms.Top = 1.32!
        Me.txtTerms.Width = 2.40!
        Me.txtTerms.Height = 0.2!
        Me.lblTerms.Name = "lblTerms"
        Me.lblTerms.Left = 2.50!
        Me.lblTerms.Top = 1.32!
        Me.lblTerms.Width = 2.40!
        Me.lblTerms.Height = 0.2!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Left = 5.00!
        Me.TextBox1.Top = 1.32!
        Me.TextBox1.Width = 2.40!
        Me.TextBox1.Height = 0.2!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Left = 0.00!
        Me.TextBox2.Top = 1.54!
        Me.TextBox2.Width = 2.40!
        Me.TextBox2.Height = 0.2!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Left = 2.50!
        Me.TextBox3.Top = 1.54!
        Me.TextBox3.Width = 2.40!
        Me.TextBox3.Height = 0.2!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Left = 5.00!
        Me.TextBox4.Top = 1.54!
        Me.TextBox4.Width = 2.40!
        Me.TextBox4.Height = 0.2!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Left = 0.00!
        Me.TextBox5.Top = 1.76!
        Me.TextBox5.Width = 2.40!
        Me.TextBox5.Height = 0.2!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Left = 2.50!
        Me.TextBox6.Top = 1.76!
        Me.TextBox6.Width = 2.40!
        Me.TextBox6.Height = 0.2!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Left = 5.00!
        Me.TextBox7.Top = 1.76!
        Me.TextBox7.Width = 2.40!
        Me.TextBox7.Height = 0.2!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Left = 0.00!
        Me.TextBox8.Top = 1.98!
        Me.TextBox8.Width = 2.40!
        Me.TextBox8.Height = 0.2!
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Left = 2.50!
        Me.TextBox9.Top = 1.98!
        Me.TextBox9.Width = 2.40!
        Me.TextBox9.Height = 0.2!
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Left = 5.00!
        Me.TextBox10.Top = 1.98!
        Me.TextBox10.Width = 2.40!
        Me.TextBox10.Height = 0.2!
        Me.RemarksBox.Name = "RemarksBox"
        Me.RemarksBox.Left = 0.00!
        Me.RemarksBox.Top = 2.20!
        Me.RemarksBox.Width = 2.40!
        Me.RemarksBox.Height = 0.2!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Left = 2.50!
        Me.TextBox11.Top = 2.20!
        Me.TextBox11.Width = 2.40!
        Me.TextBox11.Height = 0.2!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Left = 5.00!
        Me.TextBox12.Top = 2.20!
        Me.TextBox12.Width = 2.40!
        Me.TextBox12.Height = 0.2!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Left = 0.00!
        Me.TextBox13.Top = 2.42!
        Me.TextBox13.Width = 2.40!
        Me.TextBox13.Height = 0.2!
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Left = 2.50!
        Me.TextBox14.Top = 2.42!
        Me.TextBox14.Width = 2.40!
        Me.TextBox14.Height = 0.2!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Left = 5.00!
        Me.TextBox15.Top = 2.42!
        Me.TextBox15.Width = 2.40!
        Me.TextBox15.Height = 0.2!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Left = 0.00!
        Me.TextBox16.Top = 2.64!
        Me.TextBox16.Width = 2.40!
        Me.TextBox16.Height = 0.2!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Left = 2.50!
        Me.TextBox17.Top = 2.64!
        Me.TextBox17.Width = 2.40!
        Me.TextBox17.Height = 0.2!
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Left = 5.00!
        Me.TextBox18.Top = 2.64!
        Me.TextBox18.Width = 2.40!
        Me.TextBox18.Height = 0.2!
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Left = 0.00!
        Me.TextBox19.Top = 2.86!
        Me.TextBox19.Width = 2.40!
        Me.TextBox19.Height = 0.2!
        Me.QuotationNumberBox.Name = "QuotationNumberBox"
        Me.QuotationNumberBox.Left = 2.50!
        Me.QuotationNumberBox.Top = 2.86!
        Me.QuotationNumberBox.Width = 2.40!
        Me.QuotationNumberBox.Height = 0.2!
        Me.SignatureBox.Name = "SignatureBox"
        Me.SignatureBox.Left = 5.00!
        Me.SignatureBox.Top = 2.86!
        Me.SignatureBox.Width = 2.40!
        Me.SignatureBox.Height = 0.2!
        Me.ValidityBox.Name = "ValidityBox"
        Me.ValidityBox.Left = 0.00!
        Me.ValidityBox.Top = 3.08!
        Me.ValidityBox.Width = 2.40!
        Me.ValidityBox.Height = 0.2!
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Left = 2.50!
        Me.TextBox20.Top = 3.08!
        Me.TextBox20.Width = 2.40!
        Me.TextBox20.Height = 0.2!
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Left = 5.00!
        Me.TextBox21.Top = 3.08!
        Me.TextBox21.Width = 2.40!
        Me.TextBox21.Height = 0.2!
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Left = 0.00!
        Me.TextBox22.Top = 3.30!
        Me.TextBox22.Width = 2.40!
        Me.TextBox22.Height = 0.2!
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Left = 2.50!
        Me.TextBox23.Top = 3.30!
        Me.TextBox23.Width = 2.40!
        Me.TextBox23.Height = 0.2!
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Left = 5.00!
        Me.TextBox24.Top = 3.30!
        Me.TextBox24.Width = 2.40!
        Me.TextBox24.Height = 0.2!
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Left = 0.00!
        Me.TextBox25.Top = 3.52!
        Me.TextBox25.Width = 2.40!
        Me.TextBox25.Height = 0.2!
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Left = 2.50!
        Me.TextBox26.Top = 3.52!
        Me.TextBox26.Width = 2.40!
        Me.TextBox26.Height = 0.2!
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSerialNo, Me.txtDescription, Me.txtQuantity, Me.txtRate, Me.txtTax, Me.txtAmount})
        Me.DetailBand.Height = 0.52!
        Me.DetailBand.Name = "DetailBand"
        Me.txtSerialNo.Name = "txtSerialNo"
        Me.txtSerialNo.Left = 0.00!
        Me.txtSerialNo.Top = 0.00!
        Me.txtSerialNo.Width = 2.40!
        Me.txtSerialNo.Height = 0.2!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 2.50!
        Me.txtDescription.Top = 0.00!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.2!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 5.00!
        Me.txtQuantity.Top = 0.00!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.2!
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Left = 0.00!
        Me.txtRate.Top = 0.22!
        Me.txtRate.Width = 2.40!
        Me.txtRate.Height = 0.2!
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Left = 2.50!
        Me.txtTax.Top = 0.22!
        Me.txtTax.Width = 2.40!
        Me.txtTax.Height = 0.2!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 5.00!
        Me.txtAmount.Top = 0.22!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalHT, Me.txtRemise, Me.txtNetAPayer, Me.lblRemise, Me.txtAcompte, Me.txtRetenue, Me.txtResteAPayer, Me.txtMontantLettres, Me.txtReference, Me.lblTampon, Me.lblDate, Me.lblBanque, Me.txtBanque, Me.lblRib, Me.txtRib, Me.lblIban, Me.txtIban, Me.lblSignatureClient, Me.boxSignatureClient, Me.lblSignatureSociete, Me.boxSignatureSociete, Me.lblBonPourAccord, Me.lblDateAccord, Me.lblConditions})
        Me.PageFooterBand.Height = 1.84!
        Me.PageFooterBand.Name = "PageFooterBand"
        Me.txtTotalHT.Name = "txtTotalHT"
        Me.txtTotalHT.Left = 0.00!
        Me.txtTotalHT.Top = 0.00!
        Me.txtTotalHT.Width = 2.40!
        Me.txtTotalHT.Height = 0.2!
        Me.txtRemise.Name = "txtRemise"
        Me.txtRemise.Left = 2.50!
        Me.txtRemise.Top = 0.00!
        Me.txtRemise.Width = 2.40!
        Me.txtRemise.Height = 0.2!
        Me.txtNetAPayer.Name = "txtNetAPayer"
        Me.txtNetAPayer.Left = 5.00!
        Me.txtNetAPayer.Top = 0.00!
        Me.txtNetAPayer.Width = 2.40!
        Me.txtNetAPayer.Height = 0.2!
        Me.lblRemise.Name = "lblRemise"
        Me.lblRemise.Left = 0.00!
        Me.lblRemise.Top = 0.22!
        Me.lblRemise.Width = 2.40!
        Me.lblRemise.Height = 0.2!
        Me.txtAcompte.Name = "txtAcompte"
        Me.txtAcompte.Left = 2.50!
        Me.txtAcompte.Top = 0.22!
        Me.txtAcompte.Width = 2.40!
        Me.txtAcompte.Height = 0.2!
        Me.txtRetenue.Name = "txtRetenue"
        Me.txtRetenue.Left = 5.00!
        Me.txtRetenue.Top = 0.22!
        Me.txtRetenue.Width = 2.40!
        Me.txtRetenue.Height = 0.2!
        Me.txtResteAPayer.Name = "txtResteAPayer"
        Me.txtResteAPayer.Left = 0.00!
        Me.txtResteAPayer.Top = 0.44!
        Me.txtResteAPayer.Width = 2.40!
        Me.txtResteAPayer.Height = 0.2!
        Me.txtMontantLettres.Name = "txtMontantLettres"
        Me.txtMontantLettres.Left = 2.50!
        Me.txtMontantLettres.Top = 0.44!
        Me.txtMontantLettres.Width = 2.40!
        Me.txtMontantLettres.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 5.00!
        Me.txtReference.Top = 0.44!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.lblTampon.Name = "lblTampon"
        Me.lblTampon.Left = 0.00!
        Me.lblTampon.Top = 0.66!
        Me.lblTampon.Width = 2.40!
        Me.lblTampon.Height = 0.2!
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Left = 2.50!
        Me.lblDate.Top = 0.66!
        Me.lblDate.Width = 2.40!
        Me.lblDate.Height = 0.2!
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Left = 5.00!
        Me.lblBanque.Top = 0.66!
        Me.lblBanque.Width = 2.40!
        Me.lblBanque.Height = 0.2!
        Me.txtBanque.Name = "txtBanque"
        Me.txtBanque.Left = 0.00!
        Me.txtBanque.Top = 0.88!
        Me.txtBanque.Width = 2.40!
        Me.txtBanque.Height = 0.2!
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Left = 2.50!
        Me.lblRib.Top = 0.88!
        Me.lblRib.Width = 2.40!
        Me.lblRib.Height = 0.2!
        Me.txtRib.Name = "txtRib"
        Me.txtRib.Left = 5.00!
        Me.txtRib.Top = 0.88!
        Me.txtRib.Width = 2.40!
        Me.txtRib.Height = 0.2!
        Me.lblIban.Name = "lblIban"
        Me.lblIban.Left = 0.00!
        Me.lblIban.Top = 1.10!
        Me.lblIban.Width = 2.40!
        Me.lblIban.Height = 0.2!
        Me.txtIban.Name = "txtIban"
        Me.txtIban.Left = 2.50!
        Me.txtIban.Top = 1.10!
        Me.txtIban.Width = 2.40!
        Me.txtIban.Height = 0.2!
        Me.lblSignatureClient.Name = "lblSignatureClient"
        Me.lblSignatureClient.Left = 5.00!
        Me.lblSignatureClient.Top = 1.10!
        Me.lblSignatureClient.Width = 2.40!
        Me.lblSignatureClient.Height = 0.2!
        Me.boxSignatureClient.Name = "boxSignatureClient"
        Me.boxSignatureClient.Left = 0.00!
        Me.boxSignatureClient.Top = 1.32!
        Me.boxSignatureClient.Width = 2.40!
        Me.boxSignatureClient.Height = 0.2!
        Me.lblSignatureSociete.Name = "lblSignatureSociete"
        Me.lblSignatureSociete.Left = 2.50!
        Me.lblSignatureSociete.Top = 1.32!
        Me.lblSignatureSociete.Width = 2.40!
        Me.lblSignatureSociete.Height = 0.2!
        Me.boxSignatureSociete.Name = "boxSignatureSociete"
        Me.boxSignatureSociete.Left = 5.00!
        Me.boxSignatureSociete.Top = 1.32!
        Me.boxSignatureSociete.Width = 2.40!
        Me.boxSignatureSociete.Height = 0.2!
        Me.lblBonPourAccord.Name = "lblBonPourAccord"
        Me.lblBonPourAccord.Left = 0.00!
        Me.lblBonPourAccord.Top = 1.54!
        Me.lblBonPourAccord.Width = 2.40!
        Me.lblBonPourAccord.Height = 0.2!
        Me.lblDateAccord.Name = "lblDateAccord"
        Me.lblDateAccord.Left = 2.50!
        Me.lblDateAccord.Top = 1.54!
        Me.lblDateAccord.Width = 2.40!
        Me.lblDateAccord.Height = 0.2!
        Me.lblConditions.Name = "lblConditions"
        Me.lblConditions.Left = 5.00!
        Me.lblConditions.Top = 1.54!
        Me.lblConditions.Width = 2.40!
        Me.lblConditions.Height = 0.2!
        Me.Sections.Add(Me.PageHeaderBand)
        Me.Sections.Add(Me.DetailBand)
        Me.Sections.Add(Me.PageFooterBand)
    End Sub
End Class
