<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arQuotationA403
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "ActiveReport Designer generated code"
    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter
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
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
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
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVat As DataDynamics.ActiveReports.Label
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
#End Region

    Private _quotationId As Integer
    Private _totalAmount As Double
    Private _printIndex As Integer

    Friend WithEvents txtTotalPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscountAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSocialContribution As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVatAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalToPay As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents txtClientName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientDetails As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPayment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDelivery As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTerms As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRepresentative As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooter As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuotationDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtValidityDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtValidity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStamp As DataDynamics.ActiveReports.TextBox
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailSection = New DataDynamics.ActiveReports.Detail()
        Me.PageFooterSection = New DataDynamics.ActiveReports.PageFooter()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtClientName = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientDetails = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientTaxId = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtSubject = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtPayment = New DataDynamics.ActiveReports.TextBox()
        Me.txtDelivery = New DataDynamics.ActiveReports.TextBox()
        Me.txtTerms = New DataDynamics.ActiveReports.TextBox()
        Me.txtRepresentative = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemark = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooter = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuotationDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtValidityDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtValidity = New DataDynamics.ActiveReports.TextBox()
        Me.txtStamp = New DataDynamics.ActiveReports.TextBox()
        Me.EmailBox = New DataDynamics.ActiveReports.TextBox()
        Me.WebsiteBox = New DataDynamics.ActiveReports.TextBox()
        Me.ContactBox = New DataDynamics.ActiveReports.TextBox()
        Me.NotesBox = New DataDynamics.ActiveReports.TextBox()
        Me.DiscountBox = New DataDynamics.ActiveReports.TextBox()
        Me.SubtotalBox = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox01 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox02 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox03 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox04 = New DataDynamics.ActiveReports.TextBox()
        Me.ItemCodeBox = New DataDynamics.ActiveReports.TextBox()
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
        Me.UnitPriceBox = New DataDynamics.ActiveReports.TextBox()
        Me.PaymentBox = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox18 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox19 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox20 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox21 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscountAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtSocialContribution = New DataDynamics.ActiveReports.TextBox()
        Me.txtVatAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalToPay = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtNote = New DataDynamics.ActiveReports.TextBox()
        Me.lblHeaderText = New DataDynamics.ActiveReports.Label()
        Me.lblDate = New DataDynamics.ActiveReports.Label()
        Me.lblTitle = New DataDynamics.ActiveReports.Label()
        '
        'PageHeaderSection
        '
        Me.PageHeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.picLogo, Me.txtClientName, Me.txtClientAddress, Me.txtClientDetails, Me.txtClientTaxId, Me.txtReference, Me.txtSubject, Me.txtContact, Me.txtPayment, Me.txtDelivery, Me.txtTerms, Me.txtRepresentative, Me.txtDeliveryAddress, Me.txtRemark, Me.txtFooter, Me.txtQuotationDate, Me.txtDeliveryDate, Me.txtValidityDate, Me.txtValidity, Me.txtStamp, Me.EmailBox, Me.WebsiteBox, Me.ContactBox, Me.NotesBox, Me.DiscountBox, Me.SubtotalBox, Me.FieldBox01, Me.FieldBox02, Me.FieldBox03, Me.FieldBox04, Me.ItemCodeBox, Me.FieldBox05, Me.FieldBox06, Me.FieldBox07, Me.FieldBox08, Me.FieldBox09, Me.FieldBox10, Me.FieldBox11, Me.FieldBox12, Me.FieldBox13, Me.FieldBox14, Me.UnitPriceBox, Me.PaymentBox, Me.FieldBox15, Me.FieldBox16, Me.FieldBox17, Me.FieldBox18, Me.FieldBox19, Me.FieldBox20, Me.FieldBox21})
        Me.PageHeaderSection.Height = 3.82!
        Me.PageHeaderSection.Name = "PageHeaderSection"
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 0.00!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Left = 2.50!
        Me.txtClientName.Top = 0.00!
        Me.txtClientName.Width = 2.40!
        Me.txtClientName.Height = 0.2!
        Me.txtClientAddress.Name = "txtClientAddress"
        Me.txtClientAddress.Left = 5.00!
        Me.txtClientAddress.Top = 0.00!
        Me.txtClientAddress.Width = 2.40!
        Me.txtClientAddress.Height = 0.2!
        Me.txtClientDetails.Name = "txtClientDetails"
        Me.txtClientDetails.Left = 0.00!
        Me.txtClientDetails.Top = 0.22!
        Me.txtClientDetails.Width = 2.40!
        Me.txtClientDetails.Height = 0.2!
        Me.txtClientTaxId.Name = "txtClientTaxId"
        Me.txtClientTaxId.Left = 2.50!
        Me.txtClientTaxId.Top = 0.22!
        Me.txtClientTaxId.Width = 2.40!
        Me.txtClientTaxId.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 5.00!
        Me.txtReference.Top = 0.22!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Left = 0.00!
        Me.txtSubject.Top = 0.44!
        Me.txtSubject.Width = 2.40!
        Me.txtSubject.Height = 0.2!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Left = 2.50!
        Me.txtContact.Top = 0.44!
        Me.txtContact.Width = 2.40!
        Me.txtContact.Height = 0.2!
        Me.txtPayment.Name = "txtPayment"
        Me.txtPayment.Left = 5.00!
        Me.txtPayment.Top = 0.44!
        Me.txtPayment.Width = 2.40!
        Me.txtPayment.Height = 0.2!
        Me.txtDelivery.Name = "txtDelivery"
        Me.txtDelivery.Left = 0.00!
        Me.txtDelivery.Top = 0.66!
        Me.txtDelivery.Width = 2.40!
        Me.txtDelivery.Height = 0.2!
        Me.txtTerms.Name = "txtTerms"
        Me.txtTerms.Left = 2.50!
        Me.txtTerms.Top = 0.66!
        Me.txtTerms.Width = 2.40!
        Me.txtTerms.Height = 0.2!
        Me.txtRepresentative.Name = "txtRepresentative"
        Me.txtRepresentative.Left = 5.00!
        Me.txtRepresentative.Top = 0.66!
        Me.txtRepresentative.Width = 2.40!
        Me.txtRepresentative.Height = 0.2!
        Me.txtDeliveryAddress.Name = "txtDeliveryAddress"
        Me.txtDeliveryAddress.Left = 0.00!
        Me.txtDeliveryAddress.Top = 0.88!
        Me.txtDeliveryAddress.Width = 2.40!
        Me.txtDeliveryAddress.Height = 0.2!
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Left = 2.50!
        Me.txtRemark.Top = 0.88!
        Me.txtRemark.Width = 2.40!
        Me.txtRemark.Height = 0.2!
        Me.txtFooter.Name = "txtFooter"
        Me.txtFooter.Left = 5.00!
        Me.txtFooter.Top = 0.88!
        Me.txtFooter.Width = 2.40!
        Me.txtFooter.Height = 0.2!
        Me.txtQuotationDate.Name = "txtQuotationDate"
        Me.txtQuotationDate.Left = 0.00!
        Me.txtQuotationDate.Top = 1.10!
        Me.txtQuotationDate.Width = 2.40!
        Me.txtQuotationDate.Height = 0.2!
        Me.txtDeliveryDate.Name = "txtDeliveryDate"
        Me.txtDeliveryDate.Left = 2.50!
        Me.txtDeliveryDate.Top = 1.10!
        Me.txtDeliveryDate.Width = 2.40!
        Me.txtDeliveryDate.Height = 0.2!
        Me.txtValidityDate.Name = "txtValidityDate"
        Me.txtValidityDate.Left = 5.00!
        Me.txtValidityDate.Top = 1.10!
        Me.txtValidityDate.Width = 2.40!
        Me.txtValidityDate.Height = 0.2!
        Me.txtValidity.Name = "txtValidity"
        Me.txtValidity.Left = 0.00!
        Me.txtValidity.Top = 1.32!
        Me.txtValidity.Width = 2.40!
        Me.txtValidity.Height = 0.2!
        Me.txtStamp.Name = "txtStamp"
        Me.txtStamp.Left = 2.50!
        Me.txtStamp.Top = 1.32!
        Me.txtStamp.Width = 2.40!
        Me.txtStamp.Height = 0.2!
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Left = 5.00!
        Me.EmailBox.Top = 1.32!
        Me.EmailBox.Width = 2.40!
        Me.EmailBox.Height = 0.2!
        Me.WebsiteBox.Name = "WebsiteBox"
        Me.WebsiteBox.Left = 0.00!
        Me.WebsiteBox.Top = 1.54!
        Me.WebsiteBox.Width = 2.40!
        Me.WebsiteBox.Height = 0.2!
        Me.ContactBox.Name = "ContactBox"
        Me.ContactBox.Left = 2.50!
        Me.ContactBox.Top = 1.54!
        Me.ContactBox.Width = 2.40!
        Me.ContactBox.Height = 0.2!
        Me.NotesBox.Name = "NotesBox"
        Me.NotesBox.Left = 5.00!
        Me.NotesBox.Top = 1.54!
        Me.NotesBox.Width = 2.40!
        Me.NotesBox.Height = 0.2!
        Me.DiscountBox.Name = "DiscountBox"
        Me.DiscountBox.Left = 0.00!
        Me.DiscountBox.Top = 1.76!
        Me.DiscountBox.Width = 2.40!
        Me.DiscountBox.Height = 0.2!
        Me.SubtotalBox.Name = "SubtotalBox"
        Me.SubtotalBox.Left = 2.50!
        Me.SubtotalBox.Top = 1.76!
        Me.SubtotalBox.Width = 2.40!
        Me.SubtotalBox.Height = 0.2!
        Me.FieldBox01.Name = "FieldBox01"
        Me.FieldBox01.Left = 5.00!
        Me.FieldBox01.Top = 1.76!
        Me.FieldBox01.Width = 2.40!
        Me.FieldBox01.Height = 0.2!
        Me.FieldBox02.Name = "FieldBox02"
        Me.FieldBox02.Left = 0.00!
        Me.FieldBox02.Top = 1.98!
        Me.FieldBox02.Width = 2.40!
        Me.FieldBox02.Height = 0.2!
        Me.FieldBox03.Name = "FieldBox03"
        Me.FieldBox03.Left = 2.50!
        Me.FieldBox03.Top = 1.98!
        Me.FieldBox03.Width = 2.40!
        Me.FieldBox03.Height = 0.2!
        Me.FieldBox04.Name = "FieldBox04"
        Me.FieldBox04.Left = 5.00!
        Me.FieldBox04.Top = 1.98!
        Me.FieldBox04.Width = 2.40!
        Me.FieldBox04.Height = 0.2!
        Me.ItemCodeBox.Name = "ItemCodeBox"
        Me.ItemCodeBox.Left = 0.00!
        Me.ItemCodeBox.Top = 2.20!
        Me.ItemCodeBox.Width = 2.40!
        Me.ItemCodeBox.Height = 0.2!
        Me.FieldBox05.Name = "FieldBox05"
        Me.FieldBox05.Left = 2.50!
        Me.FieldBox05.Top = 2.20!
        Me.FieldBox05.Width = 2.40!
        Me.FieldBox05.Height = 0.2!
        Me.FieldBox06.Name = "FieldBox06"
        Me.FieldBox06.Left = 5.00!
        Me.FieldBox06.Top = 2.20!
        Me.FieldBox06.Width = 2.40!
        Me.FieldBox06.Height = 0.2!
        Me.FieldBox07.Name = "FieldBox07"
        Me.FieldBox07.Left = 0.00!
        Me.FieldBox07.Top = 2.42!
        Me.FieldBox07.Width = 2.40!
        Me.FieldBox07.Height = 0.2!
        Me.FieldBox08.Name = "FieldBox08"
        Me.FieldBox08.Left = 2.50!
        Me.FieldBox08.Top = 2.42!
        Me.FieldBox08.Width = 2.40!
        Me.FieldBox08.Height = 0.2!
        Me.FieldBox09.Name = "FieldBox09"
        Me.FieldBox09.Left = 5.00!
        Me.FieldBox09.Top = 2.42!
        Me.FieldBox09.Width = 2.40!
        Me.FieldBox09.Height = 0.2!
        Me.FieldBox10.Name = "FieldBox10"
        Me.FieldBox10.Left = 0.00!
        Me.FieldBox10.Top = 2.64!
        Me.FieldBox10.Width = 2.40!
        Me.FieldBox10.Height = 0.2!
        Me.FieldBox11.Name = "FieldBox11"
        Me.FieldBox11.Left = 2.50!
        Me.FieldBox11.Top = 2.64!
        Me.FieldBox11.Width = 2.40!
        Me.FieldBox11.Height = 0.2!
        Me.FieldBox12.Name = "FieldBox12"
        Me.FieldBox12.Left = 5.00!
        Me.FieldBox12.Top = 2.64!
        Me.FieldBox12.Width = 2.40!
        Me.FieldBox12.Height = 0.2!
        Me.FieldBox13.Name = "FieldBox13"
        Me.FieldBox13.Left = 0.00!
        Me.FieldBox13.Top = 2.86!
        Me.FieldBox13.Width = 2.40!
        Me.FieldBox13.Height = 0.2!
        Me.FieldBox14.Name = "FieldBox14"
        Me.FieldBox14.Left = 2.50!
        Me.FieldBox14.Top = 2.86!
        Me.FieldBox14.Width = 2.40!
        Me.FieldBox14.Height = 0.2!
        Me.UnitPriceBox.Name = "UnitPriceBox"
        Me.UnitPriceBox.Left = 5.00!
        Me.UnitPriceBox.Top = 2.86!
        Me.UnitPriceBox.Width = 2.40!
        Me.UnitPriceBox.Height = 0.2!
        Me.PaymentBox.Name = "PaymentBox"
        Me.PaymentBox.Left = 0.00!
        Me.PaymentBox.Top = 3.08!
        Me.PaymentBox.Width = 2.40!
        Me.PaymentBox.Height = 0.2!
        Me.FieldBox15.Name = "FieldBox15"
        Me.FieldBox15.Left = 2.50!
        Me.FieldBox15.Top = 3.08!
        Me.FieldBox15.Width = 2.40!
        Me.FieldBox15.Height = 0.2!
        Me.FieldBox16.Name = "FieldBox16"
        Me.FieldBox16.Left = 5.00!
        Me.FieldBox16.Top = 3.08!
        Me.FieldBox16.Width = 2.40!
        Me.FieldBox16.Height = 0.2!
        Me.FieldBox17.Name = "FieldBox17"
        Me.FieldBox17.Left = 0.00!
        Me.FieldBox17.Top = 3.30!
        Me.FieldBox17.Width = 2.40!
        Me.FieldBox17.Height = 0.2!
        Me.FieldBox18.Name = "FieldBox18"
        Me.FieldBox18.Left = 2.50!
        Me.FieldBox18.Top = 3.30!
        Me.FieldBox18.Width = 2.40!
        Me.FieldBox18.Height = 0.2!
        Me.FieldBox19.Name = "FieldBox19"
        Me.FieldBox19.Left = 5.00!
        Me.FieldBox19.Top = 3.30!
        Me.FieldBox19.Width = 2.40!
        Me.FieldBox19.Height = 0.2!
        Me.FieldBox20.Name = "FieldBox20"
        Me.FieldBox20.Left = 0.00!
        Me.FieldBox20.Top = 3.52!
        Me.FieldBox20.Width = 2.40!
        Me.FieldBox20.Height = 0.2!
        Me.FieldBox21.Name = "FieldBox21"
        Me.FieldBox21.Left = 2.50!
        Me.FieldBox21.Top = 3.52!
        Me.FieldBox21.Width = 2.40!
        Me.FieldBox21.Height = 0.2!
        '
        'DetailSection
        '
        Me.DetailSection.Height = 0.30!
        Me.DetailSection.Name = "DetailSection"
        '
        'PageFooterSection
        '
        Me.PageFooterSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalPrice, Me.txtDiscountAmount, Me.txtNetAmount, Me.txtSocialContribution, Me.txtVatAmount, Me.txtTotalToPay, Me.txtAmountInWords, Me.txtNote, Me.lblHeaderText, Me.lblDate, Me.lblTitle})
        Me.PageFooterSection.Height = 0.96!
        Me.PageFooterSection.Name = "PageFooterSection"
        Me.txtTotalPrice.Name = "txtTotalPrice"
        Me.txtTotalPrice.Left = 0.00!
        Me.txtTotalPrice.Top = 0.00!
        Me.txtTotalPrice.Width = 2.40!
        Me.txtTotalPrice.Height = 0.2!
        Me.txtDiscountAmount.Name = "txtDiscountAmount"
        Me.txtDiscountAmount.Left = 2.50!
        Me.txtDiscountAmount.Top = 0.00!
        Me.txtDiscountAmount.Width = 2.40!
        Me.txtDiscountAmount.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 5.00!
        Me.txtNetAmount.Top = 0.00!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtSocialContribution.Name = "txtSocialContribution"
        Me.txtSocialContribution.Left = 0.00!
        Me.txtSocialContribution.Top = 0.22!
        Me.txtSocialContribution.Width = 2.40!
        Me.txtSocialContribution.Height = 0.2!
        Me.txtVatAmount.Name = "txtVatAmount"
        Me.txtVatAmount.Left = 2.50!
        Me.txtVatAmount.Top = 0.22!
        Me.txtVatAmount.Width = 2.40!
        Me.txtVatAmount.Height = 0.2!
        Me.txtTotalToPay.Name = "txtTotalToPay"
        Me.txtTotalToPay.Left = 5.00!
        Me.txtTotalToPay.Top = 0.22!
        Me.txtTotalToPay.Width = 2.40!
        Me.txtTotalToPay.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 0.00!
        Me.txtAmountInWords.Top = 0.44!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Left = 2.50!
        Me.txtNote.Top = 0.44!
        Me.txtNote.Width = 2.40!
        Me.txtNote.Height = 0.2!
        Me.lblHeaderText.Name = "lblHeaderText"
        Me.lblHeaderText.Left = 5.00!
        Me.lblHeaderText.Top = 0.44!
        Me.lblHeaderText.Width = 2.40!
        Me.lblHeaderText.Height = 0.2!
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Left = 0.00!
        Me.lblDate.Top = 0.66!
        Me.lblDate.Width = 2.40!
        Me.lblDate.Height = 0.2!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Left = 2.50!
        Me.lblTitle.Top = 0.66!
        Me.lblTitle.Width = 2.40!
        Me.lblTitle.Height = 0.2!
        Me.Sections.Add(Me.PageHeaderSection)
        Me.Sections.Add(Me.DetailSection)
        Me.Sections.Add(Me.PageFooterSection)
    End Sub
End Class
