Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptA409
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Friend WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Friend WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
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
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label39 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPayCheque As DataDynamics.ActiveReports.Label
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line35 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPrintDatePaid As DataDynamics.ActiveReports.Label
    Friend WithEvents Label38 As DataDynamics.ActiveReports.Label
    Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents txtBank As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBankRef As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label36 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBankBranch As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LineCheque As DataDynamics.ActiveReports.Line
    Friend WithEvents LineTransfer As DataDynamics.ActiveReports.Line
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label44 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPayeeName As DataDynamics.ActiveReports.Label
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDateReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Friend WithEvents picPayee As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessPayee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label20 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line

    Private _currentPage As Integer
    Private _totalAmount As Double
    Private _lineIndex As Integer
    Private _instanceKey As Integer

    Private Shared _parityState As Integer

    Friend WithEvents BarcodeDocumentNo As DataDynamics.ActiveReports.Barcode
    Friend WithEvents CustomerCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LabelChequeDate As DataDynamics.ActiveReports.Label
    Friend WithEvents LabelDueDate As DataDynamics.ActiveReports.Label
    Friend WithEvents LabelNoteTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents LabelReceiptFrom As DataDynamics.ActiveReports.Label
    Friend WithEvents LabelReceiptPayment As DataDynamics.ActiveReports.Label
    Friend WithEvents PictureLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents TextAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextAmountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBank As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox09 As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents TextBox27 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox28 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox29 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox30 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox31 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox32 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox33 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBoxCaption As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBoxValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextChequeDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextCompanyInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextCustomerAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextDocumentNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAccount As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBalance As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBank As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCustomer As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDocument As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderNote As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picStamp As DataDynamics.ActiveReports.Picture
    Friend WithEvents shpMethod1 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents shpMethod2 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents shpMethod3 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents shpMethod4 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents txtAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooter1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooter2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNet As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSerialNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.TextBox10 = New DataDynamics.ActiveReports.TextBox()
        Me.BarcodeDocumentNo = New DataDynamics.ActiveReports.Barcode()
        Me.CustomerCode = New DataDynamics.ActiveReports.TextBox()
        Me.LabelChequeDate = New DataDynamics.ActiveReports.Label()
        Me.LabelDueDate = New DataDynamics.ActiveReports.Label()
        Me.LabelNoteTitle = New DataDynamics.ActiveReports.Label()
        Me.LabelReceiptFrom = New DataDynamics.ActiveReports.Label()
        Me.LabelReceiptPayment = New DataDynamics.ActiveReports.Label()
        Me.PictureLogo = New DataDynamics.ActiveReports.Picture()
        Me.TextAddress = New DataDynamics.ActiveReports.TextBox()
        Me.TextAmount = New DataDynamics.ActiveReports.TextBox()
        Me.TextAmountText = New DataDynamics.ActiveReports.TextBox()
        Me.TextBank = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox01 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox02 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox03 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox04 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox05 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox06 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox07 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox08 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox09 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox11 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox12 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox13 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox14 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox18 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox19 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox20 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox21 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox22 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox23 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox24 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox25 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox26 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox27 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox28 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox29 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox30 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox31 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox32 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox33 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBoxCaption = New DataDynamics.ActiveReports.TextBox()
        Me.TextBoxValue = New DataDynamics.ActiveReports.TextBox()
        Me.TextChequeDate = New DataDynamics.ActiveReports.TextBox()
        Me.TextCompanyInfo = New DataDynamics.ActiveReports.TextBox()
        Me.TextCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.TextContact = New DataDynamics.ActiveReports.TextBox()
        Me.TextCustomerAddress = New DataDynamics.ActiveReports.TextBox()
        Me.TextCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.TextDescription = New DataDynamics.ActiveReports.TextBox()
        Me.TextDocumentNo = New DataDynamics.ActiveReports.TextBox()
        Me.TextDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.TextNote = New DataDynamics.ActiveReports.TextBox()
        Me.TextTaxId = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtRate = New DataDynamics.ActiveReports.TextBox()
        Me.txtSerialNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtBank = New DataDynamics.ActiveReports.TextBox()
        Me.txtDate = New DataDynamics.ActiveReports.TextBox()
        Me.lblAccount = New DataDynamics.ActiveReports.Label()
        Me.lblBalance = New DataDynamics.ActiveReports.Label()
        Me.lblBank = New DataDynamics.ActiveReports.Label()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblCustomer = New DataDynamics.ActiveReports.Label()
        Me.lblDocument = New DataDynamics.ActiveReports.Label()
        Me.lblHeaderNote = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.picStamp = New DataDynamics.ActiveReports.Picture()
        Me.shpMethod1 = New DataDynamics.ActiveReports.CheckBox()
        Me.shpMethod2 = New DataDynamics.ActiveReports.CheckBox()
        Me.shpMethod3 = New DataDynamics.ActiveReports.CheckBox()
        Me.shpMethod4 = New DataDynamics.ActiveReports.CheckBox()
        Me.txtAccount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooter1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooter2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtNet = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox10, Me.BarcodeDocumentNo, Me.CustomerCode, Me.LabelChequeDate, Me.LabelDueDate, Me.LabelNoteTitle, Me.LabelReceiptFrom, Me.LabelReceiptPayment, Me.PictureLogo, Me.TextAddress, Me.TextAmount, Me.TextAmountText, Me.TextBank, Me.TextBox01, Me.TextBox02, Me.TextBox03, Me.TextBox04, Me.TextBox05, Me.TextBox06, Me.TextBox07, Me.TextBox08, Me.TextBox09, Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.TextBox20, Me.TextBox21, Me.TextBox22, Me.TextBox23, Me.TextBox24, Me.TextBox25, Me.TextBox26, Me.TextBox27, Me.TextBox28, Me.TextBox29, Me.TextBox30, Me.TextBox31, Me.TextBox32, Me.TextBox33, Me.TextBoxCaption, Me.TextBoxValue, Me.TextChequeDate, Me.TextCompanyInfo, Me.TextCompanyName, Me.TextContact, Me.TextCustomerAddress, Me.TextCustomerName, Me.TextDescription, Me.TextDocumentNo, Me.TextDueDate, Me.TextNote, Me.TextTaxId})
        Me.PageHeader1.Height = 4.45!
        Me.PageHeader1.Name = "PageHeader1"
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Left = 0.00!
        Me.TextBox10.Top = 0.00!
        Me.TextBox10.Width = 2.40!
        Me.TextBox10.Height = 0.2!
        Me.BarcodeDocumentNo.Name = "BarcodeDocumentNo"
        Me.BarcodeDocumentNo.Left = 2.50!
        Me.BarcodeDocumentNo.Top = 0.00!
        Me.BarcodeDocumentNo.Width = 2.40!
        Me.BarcodeDocumentNo.Height = 0.2!
        Me.CustomerCode.Name = "CustomerCode"
        Me.CustomerCode.Left = 5.00!
        Me.CustomerCode.Top = 0.00!
        Me.CustomerCode.Width = 2.40!
        Me.CustomerCode.Height = 0.2!
        Me.LabelChequeDate.Name = "LabelChequeDate"
        Me.LabelChequeDate.Left = 0.00!
        Me.LabelChequeDate.Top = 0.22!
        Me.LabelChequeDate.Width = 2.40!
        Me.LabelChequeDate.Height = 0.2!
        Me.LabelDueDate.Name = "LabelDueDate"
        Me.LabelDueDate.Left = 2.50!
        Me.LabelDueDate.Top = 0.22!
        Me.LabelDueDate.Width = 2.40!
        Me.LabelDueDate.Height = 0.2!
        Me.LabelNoteTitle.Name = "LabelNoteTitle"
        Me.LabelNoteTitle.Left = 5.00!
        Me.LabelNoteTitle.Top = 0.22!
        Me.LabelNoteTitle.Width = 2.40!
        Me.LabelNoteTitle.Height = 0.2!
        Me.LabelReceiptFrom.Name = "LabelReceiptFrom"
        Me.LabelReceiptFrom.Left = 0.00!
        Me.LabelReceiptFrom.Top = 0.44!
        Me.LabelReceiptFrom.Width = 2.40!
        Me.LabelReceiptFrom.Height = 0.2!
        Me.LabelReceiptPayment.Name = "LabelReceiptPayment"
        Me.LabelReceiptPayment.Left = 2.50!
        Me.LabelReceiptPayment.Top = 0.44!
        Me.LabelReceiptPayment.Width = 2.40!
        Me.LabelReceiptPayment.Height = 0.2!
        Me.PictureLogo.Name = "PictureLogo"
        Me.PictureLogo.Left = 5.00!
        Me.PictureLogo.Top = 0.44!
        Me.PictureLogo.Width = 2.40!
        Me.PictureLogo.Height = 0.2!
        Me.TextAddress.Name = "TextAddress"
        Me.TextAddress.Left = 0.00!
        Me.TextAddress.Top = 0.66!
        Me.TextAddress.Width = 2.40!
        Me.TextAddress.Height = 0.2!
        Me.TextAmount.Name = "TextAmount"
        Me.TextAmount.Left = 2.50!
        Me.TextAmount.Top = 0.66!
        Me.TextAmount.Width = 2.40!
        Me.TextAmount.Height = 0.2!
        Me.TextAmountText.Name = "TextAmountText"
        Me.TextAmountText.Left = 5.00!
        Me.TextAmountText.Top = 0.66!
        Me.TextAmountText.Width = 2.40!
        Me.TextAmountText.Height = 0.2!
        Me.TextBank.Name = "TextBank"
        Me.TextBank.Left = 0.00!
        Me.TextBank.Top = 0.88!
        Me.TextBank.Width = 2.40!
        Me.TextBank.Height = 0.2!
        Me.TextBox01.Name = "TextBox01"
        Me.TextBox01.Left = 2.50!
        Me.TextBox01.Top = 0.88!
        Me.TextBox01.Width = 2.40!
        Me.TextBox01.Height = 0.2!
        Me.TextBox02.Name = "TextBox02"
        Me.TextBox02.Left = 5.00!
        Me.TextBox02.Top = 0.88!
        Me.TextBox02.Width = 2.40!
        Me.TextBox02.Height = 0.2!
        Me.TextBox03.Name = "TextBox03"
        Me.TextBox03.Left = 0.00!
        Me.TextBox03.Top = 1.10!
        Me.TextBox03.Width = 2.40!
        Me.TextBox03.Height = 0.2!
        Me.TextBox04.Name = "TextBox04"
        Me.TextBox04.Left = 2.50!
        Me.TextBox04.Top = 1.10!
        Me.TextBox04.Width = 2.40!
        Me.TextBox04.Height = 0.2!
        Me.TextBox05.Name = "TextBox05"
        Me.TextBox05.Left = 5.00!
        Me.TextBox05.Top = 1.10!
        Me.TextBox05.Width = 2.40!
        Me.TextBox05.Height = 0.2!
        Me.TextBox06.Name = "TextBox06"
        Me.TextBox06.Left = 0.00!
        Me.TextBox06.Top = 1.32!
        Me.TextBox06.Width = 2.40!
        Me.TextBox06.Height = 0.2!
        Me.TextBox07.Name = "TextBox07"
        Me.TextBox07.Left = 2.50!
        Me.TextBox07.Top = 1.32!
        Me.TextBox07.Width = 2.40!
        Me.TextBox07.Height = 0.2!
        Me.TextBox08.Name = "TextBox08"
        Me.TextBox08.Left = 5.00!
        Me.TextBox08.Top = 1.32!
        Me.TextBox08.Width = 2.40!
        Me.TextBox08.Height = 0.2!
        Me.TextBox09.Name = "TextBox09"
        Me.TextBox09.Left = 0.00!
        Me.TextBox09.Top = 1.54!
        Me.TextBox09.Width = 2.40!
        Me.TextBox09.Height = 0.2!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Left = 2.50!
        Me.TextBox11.Top = 1.54!
        Me.TextBox11.Width = 2.40!
        Me.TextBox11.Height = 0.2!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Left = 5.00!
        Me.TextBox12.Top = 1.54!
        Me.TextBox12.Width = 2.40!
        Me.TextBox12.Height = 0.2!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Left = 0.00!
        Me.TextBox13.Top = 1.76!
        Me.TextBox13.Width = 2.40!
        Me.TextBox13.Height = 0.2!
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Left = 2.50!
        Me.TextBox14.Top = 1.76!
        Me.TextBox14.Width = 2.40!
        Me.TextBox14.Height = 0.2!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Left = 5.00!
        Me.TextBox15.Top = 1.76!
        Me.TextBox15.Width = 2.40!
        Me.TextBox15.Height = 0.2!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Left = 0.00!
        Me.TextBox16.Top = 1.98!
        Me.TextBox16.Width = 2.40!
        Me.TextBox16.Height = 0.2!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Left = 2.50!
        Me.TextBox17.Top = 1.98!
        Me.TextBox17.Width = 2.40!
        Me.TextBox17.Height = 0.2!
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Left = 5.00!
        Me.TextBox18.Top = 1.98!
        Me.TextBox18.Width = 2.40!
        Me.TextBox18.Height = 0.2!
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Left = 0.00!
        Me.TextBox19.Top = 2.20!
        Me.TextBox19.Width = 2.40!
        Me.TextBox19.Height = 0.2!
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Left = 2.50!
        Me.TextBox20.Top = 2.20!
        Me.TextBox20.Width = 2.40!
        Me.TextBox20.Height = 0.2!
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Left = 5.00!
        Me.TextBox21.Top = 2.20!
        Me.TextBox21.Width = 2.40!
        Me.TextBox21.Height = 0.2!
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Left = 0.00!
        Me.TextBox22.Top = 2.42!
        Me.TextBox22.Width = 2.40!
        Me.TextBox22.Height = 0.2!
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Left = 2.50!
        Me.TextBox23.Top = 2.42!
        Me.TextBox23.Width = 2.40!
        Me.TextBox23.Height = 0.2!
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Left = 5.00!
        Me.TextBox24.Top = 2.42!
        Me.TextBox24.Width = 2.40!
        Me.TextBox24.Height = 0.2!
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Left = 0.00!
        Me.TextBox25.Top = 2.64!
        Me.TextBox25.Width = 2.40!
        Me.TextBox25.Height = 0.2!
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Left = 2.50!
        Me.TextBox26.Top = 2.64!
        Me.TextBox26.Width = 2.40!
        Me.TextBox26.Height = 0.2!
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Left = 5.00!
        Me.TextBox27.Top = 2.64!
        Me.TextBox27.Width = 2.40!
        Me.TextBox27.Height = 0.2!
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Left = 0.00!
        Me.TextBox28.Top = 2.86!
        Me.TextBox28.Width = 2.40!
        Me.TextBox28.Height = 0.2!
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Left = 2.50!
        Me.TextBox29.Top = 2.86!
        Me.TextBox29.Width = 2.40!
        Me.TextBox29.Height = 0.2!
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Left = 5.00!
        Me.TextBox30.Top = 2.86!
        Me.TextBox30.Width = 2.40!
        Me.TextBox30.Height = 0.2!
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Left = 0.00!
        Me.TextBox31.Top = 3.08!
        Me.TextBox31.Width = 2.40!
        Me.TextBox31.Height = 0.2!
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Left = 2.50!
        Me.TextBox32.Top = 3.08!
        Me.TextBox32.Width = 2.40!
        Me.TextBox32.Height = 0.2!
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Left = 5.00!
        Me.TextBox33.Top = 3.08!
        Me.TextBox33.Width = 2.40!
        Me.TextBox33.Height = 0.2!
        Me.TextBoxCaption.Name = "TextBoxCaption"
        Me.TextBoxCaption.Left = 0.00!
        Me.TextBoxCaption.Top = 3.30!
        Me.TextBoxCaption.Width = 2.40!
        Me.TextBoxCaption.Height = 0.2!
        Me.TextBoxValue.Name = "TextBoxValue"
        Me.TextBoxValue.Left = 2.50!
        Me.TextBoxValue.Top = 3.30!
        Me.TextBoxValue.Width = 2.40!
        Me.TextBoxValue.Height = 0.2!
        Me.TextChequeDate.Name = "TextChequeDate"
        Me.TextChequeDate.Left = 5.00!
        Me.TextChequeDate.Top = 3.30!
        Me.TextChequeDate.Width = 2.40!
        Me.TextChequeDate.Height = 0.2!
        Me.TextCompanyInfo.Name = "TextCompanyInfo"
        Me.TextCompanyInfo.Left = 0.00!
        Me.TextCompanyInfo.Top = 3.52!
        Me.TextCompanyInfo.Width = 2.40!
        Me.TextCompanyInfo.Height = 0.2!
        Me.TextCompanyName.Name = "TextCompanyName"
        Me.TextCompanyName.Left = 2.50!
        Me.TextCompanyName.Top = 3.52!
        Me.TextCompanyName.Width = 2.40!
        Me.TextCompanyName.Height = 0.2!
        Me.TextContact.Name = "TextContact"
        Me.TextContact.Left = 5.00!
        Me.TextContact.Top = 3.52!
        Me.TextContact.Width = 2.40!
        Me.TextContact.Height = 0.2!
        Me.TextCustomerAddress.Name = "TextCustomerAddress"
        Me.TextCustomerAddress.Left = 0.00!
        Me.TextCustomerAddress.Top = 3.74!
        Me.TextCustomerAddress.Width = 2.40!
        Me.TextCustomerAddress.Height = 0.2!
        Me.TextCustomerName.Name = "TextCustomerName"
        Me.TextCustomerName.Left = 2.50!
        Me.TextCustomerName.Top = 3.74!
        Me.TextCustomerName.Width = 2.40!
        Me.TextCustomerName.Height = 0.2!
        Me.TextDescription.Name = "TextDescription"
        Me.TextDescription.Left = 5.00!
        Me.TextDescription.Top = 3.74!
        Me.TextDescription.Width = 2.40!
        Me.TextDescription.Height = 0.2!
        Me.TextDocumentNo.Name = "TextDocumentNo"
        Me.TextDocumentNo.Left = 0.00!
        Me.TextDocumentNo.Top = 3.96!
        Me.TextDocumentNo.Width = 2.40!
        Me.TextDocumentNo.Height = 0.2!
        Me.TextDueDate.Name = "TextDueDate"
        Me.TextDueDate.Left = 2.50!
        Me.TextDueDate.Top = 3.96!
        Me.TextDueDate.Width = 2.40!
        Me.TextDueDate.Height = 0.2!
        Me.TextNote.Name = "TextNote"
        Me.TextNote.Left = 5.00!
        Me.TextNote.Top = 3.96!
        Me.TextNote.Width = 2.40!
        Me.TextNote.Height = 0.2!
        Me.TextTaxId.Name = "TextTaxId"
        Me.TextTaxId.Left = 0.00!
        Me.TextTaxId.Top = 4.18!
        Me.TextTaxId.Width = 2.40!
        Me.TextTaxId.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUnit, Me.txtAmount, Me.txtDescription, Me.txtQuantity, Me.txtRate, Me.txtSerialNo, Me.txtTax})
        Me.Detail1.Height = 0.71!
        Me.Detail1.Name = "Detail1"
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 0.00!
        Me.txtUnit.Top = 0.00!
        Me.txtUnit.Width = 2.40!
        Me.txtUnit.Height = 0.2!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 2.50!
        Me.txtAmount.Top = 0.00!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 5.00!
        Me.txtDescription.Top = 0.00!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.2!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 0.00!
        Me.txtQuantity.Top = 0.22!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.2!
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Left = 2.50!
        Me.txtRate.Top = 0.22!
        Me.txtRate.Width = 2.40!
        Me.txtRate.Height = 0.2!
        Me.txtSerialNo.Name = "txtSerialNo"
        Me.txtSerialNo.Left = 5.00!
        Me.txtSerialNo.Top = 0.22!
        Me.txtSerialNo.Width = 2.40!
        Me.txtSerialNo.Height = 0.2!
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Left = 0.00!
        Me.txtTax.Top = 0.44!
        Me.txtTax.Width = 2.40!
        Me.txtTax.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDiscount, Me.txtBank, Me.txtDate, Me.lblAccount, Me.lblBalance, Me.lblBank, Me.lblCompanyName, Me.lblCustomer, Me.lblDocument, Me.lblHeaderNote, Me.picLogo, Me.picStamp, Me.shpMethod1, Me.shpMethod2, Me.shpMethod3, Me.shpMethod4, Me.txtAccount, Me.txtAmountInWords, Me.txtFooter1, Me.txtFooter2, Me.txtInvoiceNo, Me.txtNet, Me.txtRemarks, Me.txtTax1, Me.txtTax2, Me.txtTotal})
        Me.PageFooter1.Height = 2.03!
        Me.PageFooter1.Name = "PageFooter1"
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Left = 2.50!
        Me.txtBank.Top = 0.00!
        Me.txtBank.Width = 2.40!
        Me.txtBank.Height = 0.2!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Left = 5.00!
        Me.txtDate.Top = 0.00!
        Me.txtDate.Width = 2.40!
        Me.txtDate.Height = 0.2!
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Left = 0.00!
        Me.lblAccount.Top = 0.22!
        Me.lblAccount.Width = 2.40!
        Me.lblAccount.Height = 0.2!
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Left = 2.50!
        Me.lblBalance.Top = 0.22!
        Me.lblBalance.Width = 2.40!
        Me.lblBalance.Height = 0.2!
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Left = 5.00!
        Me.lblBank.Top = 0.22!
        Me.lblBank.Width = 2.40!
        Me.lblBank.Height = 0.2!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Left = 0.00!
        Me.lblCompanyName.Top = 0.44!
        Me.lblCompanyName.Width = 2.40!
        Me.lblCompanyName.Height = 0.2!
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Left = 2.50!
        Me.lblCustomer.Top = 0.44!
        Me.lblCustomer.Width = 2.40!
        Me.lblCustomer.Height = 0.2!
        Me.lblDocument.Name = "lblDocument"
        Me.lblDocument.Left = 5.00!
        Me.lblDocument.Top = 0.44!
        Me.lblDocument.Width = 2.40!
        Me.lblDocument.Height = 0.2!
        Me.lblHeaderNote.Name = "lblHeaderNote"
        Me.lblHeaderNote.Left = 0.00!
        Me.lblHeaderNote.Top = 0.66!
        Me.lblHeaderNote.Width = 2.40!
        Me.lblHeaderNote.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 2.50!
        Me.picLogo.Top = 0.66!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.picStamp.Name = "picStamp"
        Me.picStamp.Left = 5.00!
        Me.picStamp.Top = 0.66!
        Me.picStamp.Width = 2.40!
        Me.picStamp.Height = 0.2!
        Me.shpMethod1.Name = "shpMethod1"
        Me.shpMethod1.Left = 0.00!
        Me.shpMethod1.Top = 0.88!
        Me.shpMethod1.Width = 2.40!
        Me.shpMethod1.Height = 0.2!
        Me.shpMethod2.Name = "shpMethod2"
        Me.shpMethod2.Left = 2.50!
        Me.shpMethod2.Top = 0.88!
        Me.shpMethod2.Width = 2.40!
        Me.shpMethod2.Height = 0.2!
        Me.shpMethod3.Name = "shpMethod3"
        Me.shpMethod3.Left = 5.00!
        Me.shpMethod3.Top = 0.88!
        Me.shpMethod3.Width = 2.40!
        Me.shpMethod3.Height = 0.2!
        Me.shpMethod4.Name = "shpMethod4"
        Me.shpMethod4.Left = 0.00!
        Me.shpMethod4.Top = 1.10!
        Me.shpMethod4.Width = 2.40!
        Me.shpMethod4.Height = 0.2!
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Left = 2.50!
        Me.txtAccount.Top = 1.10!
        Me.txtAccount.Width = 2.40!
        Me.txtAccount.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 5.00!
        Me.txtAmountInWords.Top = 1.10!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtFooter1.Name = "txtFooter1"
        Me.txtFooter1.Left = 0.00!
        Me.txtFooter1.Top = 1.32!
        Me.txtFooter1.Width = 2.40!
        Me.txtFooter1.Height = 0.2!
        Me.txtFooter2.Name = "txtFooter2"
        Me.txtFooter2.Left = 2.50!
        Me.txtFooter2.Top = 1.32!
        Me.txtFooter2.Width = 2.40!
        Me.txtFooter2.Height = 0.2!
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Left = 5.00!
        Me.txtInvoiceNo.Top = 1.32!
        Me.txtInvoiceNo.Width = 2.40!
        Me.txtInvoiceNo.Height = 0.2!
        Me.txtNet.Name = "txtNet"
        Me.txtNet.Left = 0.00!
        Me.txtNet.Top = 1.54!
        Me.txtNet.Width = 2.40!
        Me.txtNet.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 2.50!
        Me.txtRemarks.Top = 1.54!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.txtTax1.Name = "txtTax1"
        Me.txtTax1.Left = 5.00!
        Me.txtTax1.Top = 1.54!
        Me.txtTax1.Width = 2.40!
        Me.txtTax1.Height = 0.2!
        Me.txtTax2.Name = "txtTax2"
        Me.txtTax2.Left = 0.00!
        Me.txtTax2.Top = 1.76!
        Me.txtTax2.Width = 2.40!
        Me.txtTax2.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 2.50!
        Me.txtTotal.Top = 1.76!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.2!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
