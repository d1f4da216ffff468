Imports DataDynamics.ActiveReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arReceiptA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents HeaderSection As PageHeader
    Friend WithEvents lblHeaderInvoice As Label
    Friend WithEvents txtBusinessName As TextBox
    Friend WithEvents txtTaxID As TextBox
    Friend WithEvents txtAddress As TextBox
    Friend WithEvents ImgLogo As Picture
    Friend WithEvents lblHeaderThai As Label
    Friend WithEvents txtAmount As TextBox
    Friend WithEvents txtDiscount As TextBox
    Friend WithEvents txtPrice As TextBox
    Friend WithEvents txtItem As TextBox
    Friend WithEvents txtDesc As TextBox
    Friend WithEvents txtQty As TextBox
    Friend WithEvents txtUnit As TextBox
    Friend WithEvents Shape2 As Shape
    Friend WithEvents Label23 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtCphone As TextBox
    Friend WithEvents lblDate As Label
    Friend WithEvents txtCName As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtCFax As TextBox
    Friend WithEvents Shape3 As Shape
    Friend WithEvents Label22 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents txtEmployee As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents lblDateDue As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents txtCAddress As TextBox
    Friend WithEvents lblCustomerID As Label
    Friend WithEvents txtDateDue As TextBox
    Friend WithEvents lblEmployee As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents lblInvoiceID As Label
    Friend WithEvents txtDate As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtCustomerID As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents CrossSectionBox1 As CrossSectionBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Line34 As Line
    Friend WithEvents txtSumDiscount As TextBox
    Friend WithEvents txtBahtText As TextBox
    Friend WithEvents txtBusiness As TextBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label39 As Label
    Friend WithEvents txtNetTotal As TextBox
    Friend WithEvents txtGrandTotal As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents txtRemark As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents txtSpecialDiscount As TextBox
    Friend WithEvents txtTaxIncome As TextBox
    Friend WithEvents Line27 As Line
    Friend WithEvents lblPayCheque As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents Line35 As Line
    Friend WithEvents Label30 As Label
    Friend WithEvents lblSpecialDiscount As Label
    Friend WithEvents txtNetDiscount As TextBox
    Friend WithEvents Line41 As Line
    Friend WithEvents lblPrintDatePaid As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents chkCash As CheckBox
    Friend WithEvents chkCheque As CheckBox
    Friend WithEvents chkTransfer As CheckBox
    Friend WithEvents lblTaxType As Label
    Friend WithEvents CrossSectionLine1 As CrossSectionLine
    Friend WithEvents CrossSectionLine2 As CrossSectionLine
    Friend WithEvents CrossSectionLine3 As CrossSectionLine
    Friend WithEvents CrossSectionLine5 As CrossSectionLine
    Friend WithEvents CrossSectionLine6 As CrossSectionLine
    Friend WithEvents txtBank As TextBox
    Friend WithEvents txtBankRef As TextBox
    Friend WithEvents Line1 As Line
    Friend WithEvents lblCustomerTaxID As Label
    Friend WithEvents txtCustomerTaxID As TextBox
    Friend WithEvents Line3 As Line
    Friend WithEvents lblBusinessTaxID As Label
    Friend WithEvents Line5 As Line
    Friend WithEvents Label36 As Label
    Friend WithEvents txtBankBranch As TextBox
    Friend WithEvents LineCheque As Line
    Friend WithEvents LineTransfer As Line
    Friend WithEvents BarcodeInvoiceID As Barcode
    Friend WithEvents pageNoFMReportInfo As ReportInfo
    Friend WithEvents Label46 As Label
    Friend WithEvents Label44 As Label
    Friend WithEvents lblPayeeName As Label
    Friend WithEvents Line36 As Line
    Friend WithEvents lblAuthorizedName As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents lblPrintDateReceipt As Label
    Friend WithEvents Line4 As Line
    Friend WithEvents Label33 As Label
    Friend WithEvents txtReferenceDoc As TextBox
    Friend WithEvents Line8 As Line
    Friend WithEvents chkCreditCard As CheckBox
    Friend WithEvents Line9 As Line
    Friend WithEvents picAuthorized As Picture
    Friend WithEvents picPayee As Picture
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCondition As TextBox
    Friend WithEvents txtInvoiceID As TextBox
    Friend WithEvents Shape4 As Shape
    Friend WithEvents Shape1 As Shape
    Friend WithEvents Label42 As Label
    Friend WithEvents txtBusinessPayee As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label

    Private _pageNumber As Integer
    Private _runningTotal As Double
    Private _lineNumber As Integer
    Private _reportKey As Integer
    Private _sourceKey As Integer = Support.RowCountReader.GetLimit(Support.ReportContext.ActiveDocument.Current.Value)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label20 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label28 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents chkCard As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents fldAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldItemDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldItemNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents fldUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBankName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblChequeDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFileNumber As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeader As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptNumber As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceivedFrom As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSubHeader As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picSignature As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtAdvance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountPaid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountReceived As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBankName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChequeDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooterAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtValue As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.Label13 = New DataDynamics.ActiveReports.Label()
        Me.Label14 = New DataDynamics.ActiveReports.Label()
        Me.Label15 = New DataDynamics.ActiveReports.Label()
        Me.Label16 = New DataDynamics.ActiveReports.Label()
        Me.Label17 = New DataDynamics.ActiveReports.Label()
        Me.Label19 = New DataDynamics.ActiveReports.Label()
        Me.Label21 = New DataDynamics.ActiveReports.Label()
        Me.Label22 = New DataDynamics.ActiveReports.Label()
        Me.Label23 = New DataDynamics.ActiveReports.Label()
        Me.Label24 = New DataDynamics.ActiveReports.Label()
        Me.Label25 = New DataDynamics.ActiveReports.Label()
        Me.Label26 = New DataDynamics.ActiveReports.Label()
        Me.Label27 = New DataDynamics.ActiveReports.Label()
        Me.Label29 = New DataDynamics.ActiveReports.Label()
        Me.Label30 = New DataDynamics.ActiveReports.Label()
        Me.Label31 = New DataDynamics.ActiveReports.Label()
        Me.Label32 = New DataDynamics.ActiveReports.Label()
        Me.Label33 = New DataDynamics.ActiveReports.Label()
        Me.Label18 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label20 = New DataDynamics.ActiveReports.Label()
        Me.Label28 = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.lblFileNumber = New DataDynamics.ActiveReports.Label()
        Me.txtValue = New DataDynamics.ActiveReports.TextBox()
        Me.fldAmount = New DataDynamics.ActiveReports.TextBox()
        Me.fldItemDesc = New DataDynamics.ActiveReports.TextBox()
        Me.fldItemNo = New DataDynamics.ActiveReports.TextBox()
        Me.fldPrice = New DataDynamics.ActiveReports.TextBox()
        Me.fldQty = New DataDynamics.ActiveReports.TextBox()
        Me.fldTax = New DataDynamics.ActiveReports.TextBox()
        Me.fldUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.chkCash = New DataDynamics.ActiveReports.CheckBox()
        Me.chkCheque = New DataDynamics.ActiveReports.CheckBox()
        Me.chkTransfer = New DataDynamics.ActiveReports.CheckBox()
        Me.lblDate = New DataDynamics.ActiveReports.Label()
        Me.chkCard = New DataDynamics.ActiveReports.CheckBox()
        Me.lblBankName = New DataDynamics.ActiveReports.Label()
        Me.lblChequeDate = New DataDynamics.ActiveReports.Label()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblHeader = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptNumber = New DataDynamics.ActiveReports.Label()
        Me.lblReceivedFrom = New DataDynamics.ActiveReports.Label()
        Me.lblSubHeader = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.picSignature = New DataDynamics.ActiveReports.Picture()
        Me.txtAdvance = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountPaid = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountReceived = New DataDynamics.ActiveReports.TextBox()
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox()
        Me.txtBankName = New DataDynamics.ActiveReports.TextBox()
        Me.txtChequeDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooterAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        '
        'HeaderSection
        '
        Me.HeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label3, Me.Label4, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label19, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label18, Me.Label2, Me.Label20, Me.Label28, Me.Label5, Me.lblFileNumber, Me.txtValue})
        Me.HeaderSection.Height = 2.69!
        Me.HeaderSection.Name = "HeaderSection"
        Me.Label1.Name = "Label1"
        Me.Label1.Left = 0.00!
        Me.Label1.Top = 0.00!
        Me.Label1.Width = 2.40!
        Me.Label1.Height = 0.2!
        Me.Label3.Name = "Label3"
        Me.Label3.Left = 2.50!
        Me.Label3.Top = 0.00!
        Me.Label3.Width = 2.40!
        Me.Label3.Height = 0.2!
        Me.Label4.Name = "Label4"
        Me.Label4.Left = 5.00!
        Me.Label4.Top = 0.00!
        Me.Label4.Width = 2.40!
        Me.Label4.Height = 0.2!
        Me.Label6.Name = "Label6"
        Me.Label6.Left = 0.00!
        Me.Label6.Top = 0.22!
        Me.Label6.Width = 2.40!
        Me.Label6.Height = 0.2!
        Me.Label7.Name = "Label7"
        Me.Label7.Left = 2.50!
        Me.Label7.Top = 0.22!
        Me.Label7.Width = 2.40!
        Me.Label7.Height = 0.2!
        Me.Label8.Name = "Label8"
        Me.Label8.Left = 5.00!
        Me.Label8.Top = 0.22!
        Me.Label8.Width = 2.40!
        Me.Label8.Height = 0.2!
        Me.Label9.Name = "Label9"
        Me.Label9.Left = 0.00!
        Me.Label9.Top = 0.44!
        Me.Label9.Width = 2.40!
        Me.Label9.Height = 0.2!
        Me.Label10.Name = "Label10"
        Me.Label10.Left = 2.50!
        Me.Label10.Top = 0.44!
        Me.Label10.Width = 2.40!
        Me.Label10.Height = 0.2!
        Me.Label11.Name = "Label11"
        Me.Label11.Left = 5.00!
        Me.Label11.Top = 0.44!
        Me.Label11.Width = 2.40!
        Me.Label11.Height = 0.2!
        Me.Label12.Name = "Label12"
        Me.Label12.Left = 0.00!
        Me.Label12.Top = 0.66!
        Me.Label12.Width = 2.40!
        Me.Label12.Height = 0.2!
        Me.Label13.Name = "Label13"
        Me.Label13.Left = 2.50!
        Me.Label13.Top = 0.66!
        Me.Label13.Width = 2.40!
        Me.Label13.Height = 0.2!
        Me.Label14.Name = "Label14"
        Me.Label14.Left = 5.00!
        Me.Label14.Top = 0.66!
        Me.Label14.Width = 2.40!
        Me.Label14.Height = 0.2!
        Me.Label15.Name = "Label15"
        Me.Label15.Left = 0.00!
        Me.Label15.Top = 0.88!
        Me.Label15.Width = 2.40!
        Me.Label15.Height = 0.2!
        Me.Label16.Name = "Label16"
        Me.Label16.Left = 2.50!
        Me.Label16.Top = 0.88!
        Me.Label16.Width = 2.40!
        Me.Label16.Height = 0.2!
        Me.Label17.Name = "Label17"
        Me.Label17.Left = 5.00!
        Me.Label17.Top = 0.88!
        Me.Label17.Width = 2.40!
        Me.Label17.Height = 0.2!
        Me.Label19.Name = "Label19"
        Me.Label19.Left = 0.00!
        Me.Label19.Top = 1.10!
        Me.Label19.Width = 2.40!
        Me.Label19.Height = 0.2!
        Me.Label21.Name = "Label21"
        Me.Label21.Left = 2.50!
        Me.Label21.Top = 1.10!
        Me.Label21.Width = 2.40!
        Me.Label21.Height = 0.2!
        Me.Label22.Name = "Label22"
        Me.Label22.Left = 5.00!
        Me.Label22.Top = 1.10!
        Me.Label22.Width = 2.40!
        Me.Label22.Height = 0.2!
        Me.Label23.Name = "Label23"
        Me.Label23.Left = 0.00!
        Me.Label23.Top = 1.32!
        Me.Label23.Width = 2.40!
        Me.Label23.Height = 0.2!
        Me.Label24.Name = "Label24"
        Me.Label24.Left = 2.50!
        Me.Label24.Top = 1.32!
        Me.Label24.Width = 2.40!
        Me.Label24.Height = 0.2!
        Me.Label25.Name = "Label25"
        Me.Label25.Left = 5.00!
        Me.Label25.Top = 1.32!
        Me.Label25.Width = 2.40!
        Me.Label25.Height = 0.2!
        Me.Label26.Name = "Label26"
        Me.Label26.Left = 0.00!
        Me.Label26.Top = 1.54!
        Me.Label26.Width = 2.40!
        Me.Label26.Height = 0.2!
        Me.Label27.Name = "Label27"
        Me.Label27.Left = 2.50!
        Me.Label27.Top = 1.54!
        Me.Label27.Width = 2.40!
        Me.Label27.Height = 0.2!
        Me.Label29.Name = "Label29"
        Me.Label29.Left = 5.00!
        Me.Label29.Top = 1.54!
        Me.Label29.Width = 2.40!
        Me.Label29.Height = 0.2!
        Me.Label30.Name = "Label30"
        Me.Label30.Left = 0.00!
        Me.Label30.Top = 1.76!
        Me.Label30.Width = 2.40!
        Me.Label30.Height = 0.2!
        Me.Label31.Name = "Label31"
        Me.Label31.Left = 2.50!
        Me.Label31.Top = 1.76!
        Me.Label31.Width = 2.40!
        Me.Label31.Height = 0.2!
        Me.Label32.Name = "Label32"
        Me.Label32.Left = 5.00!
        Me.Label32.Top = 1.76!
        Me.Label32.Width = 2.40!
        Me.Label32.Height = 0.2!
        Me.Label33.Name = "Label33"
        Me.Label33.Left = 0.00!
        Me.Label33.Top = 1.98!
        Me.Label33.Width = 2.40!
        Me.Label33.Height = 0.2!
        Me.Label18.Name = "Label18"
        Me.Label18.Left = 2.50!
        Me.Label18.Top = 1.98!
        Me.Label18.Width = 2.40!
        Me.Label18.Height = 0.2!
        Me.Label2.Name = "Label2"
        Me.Label2.Left = 5.00!
        Me.Label2.Top = 1.98!
        Me.Label2.Width = 2.40!
        Me.Label2.Height = 0.2!
        Me.Label20.Name = "Label20"
        Me.Label20.Left = 0.00!
        Me.Label20.Top = 2.20!
        Me.Label20.Width = 2.40!
        Me.Label20.Height = 0.2!
        Me.Label28.Name = "Label28"
        Me.Label28.Left = 2.50!
        Me.Label28.Top = 2.20!
        Me.Label28.Width = 2.40!
        Me.Label28.Height = 0.2!
        Me.Label5.Name = "Label5"
        Me.Label5.Left = 5.00!
        Me.Label5.Top = 2.20!
        Me.Label5.Width = 2.40!
        Me.Label5.Height = 0.2!
        Me.lblFileNumber.Name = "lblFileNumber"
        Me.lblFileNumber.Left = 0.00!
        Me.lblFileNumber.Top = 2.42!
        Me.lblFileNumber.Width = 2.40!
        Me.lblFileNumber.Height = 0.2!
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Left = 2.50!
        Me.txtValue.Top = 2.42!
        Me.txtValue.Width = 2.40!
        Me.txtValue.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.fldAmount, Me.fldItemDesc, Me.fldItemNo, Me.fldPrice, Me.fldQty, Me.fldTax, Me.fldUnit})
        Me.Detail1.Height = 0.71!
        Me.Detail1.Name = "Detail1"
        Me.fldAmount.Name = "fldAmount"
        Me.fldAmount.Left = 0.00!
        Me.fldAmount.Top = 0.00!
        Me.fldAmount.Width = 2.40!
        Me.fldAmount.Height = 0.2!
        Me.fldItemDesc.Name = "fldItemDesc"
        Me.fldItemDesc.Left = 2.50!
        Me.fldItemDesc.Top = 0.00!
        Me.fldItemDesc.Width = 2.40!
        Me.fldItemDesc.Height = 0.2!
        Me.fldItemNo.Name = "fldItemNo"
        Me.fldItemNo.Left = 5.00!
        Me.fldItemNo.Top = 0.00!
        Me.fldItemNo.Width = 2.40!
        Me.fldItemNo.Height = 0.2!
        Me.fldPrice.Name = "fldPrice"
        Me.fldPrice.Left = 0.00!
        Me.fldPrice.Top = 0.22!
        Me.fldPrice.Width = 2.40!
        Me.fldPrice.Height = 0.2!
        Me.fldQty.Name = "fldQty"
        Me.fldQty.Left = 2.50!
        Me.fldQty.Top = 0.22!
        Me.fldQty.Width = 2.40!
        Me.fldQty.Height = 0.2!
        Me.fldTax.Name = "fldTax"
        Me.fldTax.Left = 5.00!
        Me.fldTax.Top = 0.22!
        Me.fldTax.Width = 2.40!
        Me.fldTax.Height = 0.2!
        Me.fldUnit.Name = "fldUnit"
        Me.fldUnit.Left = 0.00!
        Me.fldUnit.Top = 0.44!
        Me.fldUnit.Width = 2.40!
        Me.fldUnit.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDiscount, Me.txtAddress, Me.chkCash, Me.chkCheque, Me.chkTransfer, Me.lblDate, Me.chkCard, Me.lblBankName, Me.lblChequeDate, Me.lblCompanyName, Me.lblFooterDate, Me.lblHeader, Me.lblReceiptNumber, Me.lblReceivedFrom, Me.lblSubHeader, Me.picLogo, Me.picSignature, Me.txtAdvance, Me.txtAmountInWords, Me.txtAmountPaid, Me.txtAmountReceived, Me.txtBalance, Me.txtBankName, Me.txtChequeDate, Me.txtFooterAddress, Me.txtInvoiceNumber, Me.txtNotes, Me.txtReference, Me.txtTotal})
        Me.PageFooter1.Height = 2.25!
        Me.PageFooter1.Name = "PageFooter1"
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 2.50!
        Me.txtAddress.Top = 0.00!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.chkCash.Name = "chkCash"
        Me.chkCash.Left = 5.00!
        Me.chkCash.Top = 0.00!
        Me.chkCash.Width = 2.40!
        Me.chkCash.Height = 0.2!
        Me.chkCheque.Name = "chkCheque"
        Me.chkCheque.Left = 0.00!
        Me.chkCheque.Top = 0.22!
        Me.chkCheque.Width = 2.40!
        Me.chkCheque.Height = 0.2!
        Me.chkTransfer.Name = "chkTransfer"
        Me.chkTransfer.Left = 2.50!
        Me.chkTransfer.Top = 0.22!
        Me.chkTransfer.Width = 2.40!
        Me.chkTransfer.Height = 0.2!
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Left = 5.00!
        Me.lblDate.Top = 0.22!
        Me.lblDate.Width = 2.40!
        Me.lblDate.Height = 0.2!
        Me.chkCard.Name = "chkCard"
        Me.chkCard.Left = 0.00!
        Me.chkCard.Top = 0.44!
        Me.chkCard.Width = 2.40!
        Me.chkCard.Height = 0.2!
        Me.lblBankName.Name = "lblBankName"
        Me.lblBankName.Left = 2.50!
        Me.lblBankName.Top = 0.44!
        Me.lblBankName.Width = 2.40!
        Me.lblBankName.Height = 0.2!
        Me.lblChequeDate.Name = "lblChequeDate"
        Me.lblChequeDate.Left = 5.00!
        Me.lblChequeDate.Top = 0.44!
        Me.lblChequeDate.Width = 2.40!
        Me.lblChequeDate.Height = 0.2!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Left = 0.00!
        Me.lblCompanyName.Top = 0.66!
        Me.lblCompanyName.Width = 2.40!
        Me.lblCompanyName.Height = 0.2!
        Me.lblFooterDate.Name = "lblFooterDate"
        Me.lblFooterDate.Left = 2.50!
        Me.lblFooterDate.Top = 0.66!
        Me.lblFooterDate.Width = 2.40!
        Me.lblFooterDate.Height = 0.2!
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Left = 5.00!
        Me.lblHeader.Top = 0.66!
        Me.lblHeader.Width = 2.40!
        Me.lblHeader.Height = 0.2!
        Me.lblReceiptNumber.Name = "lblReceiptNumber"
        Me.lblReceiptNumber.Left = 0.00!
        Me.lblReceiptNumber.Top = 0.88!
        Me.lblReceiptNumber.Width = 2.40!
        Me.lblReceiptNumber.Height = 0.2!
        Me.lblReceivedFrom.Name = "lblReceivedFrom"
        Me.lblReceivedFrom.Left = 2.50!
        Me.lblReceivedFrom.Top = 0.88!
        Me.lblReceivedFrom.Width = 2.40!
        Me.lblReceivedFrom.Height = 0.2!
        Me.lblSubHeader.Name = "lblSubHeader"
        Me.lblSubHeader.Left = 5.00!
        Me.lblSubHeader.Top = 0.88!
        Me.lblSubHeader.Width = 2.40!
        Me.lblSubHeader.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 1.10!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.picSignature.Name = "picSignature"
        Me.picSignature.Left = 2.50!
        Me.picSignature.Top = 1.10!
        Me.picSignature.Width = 2.40!
        Me.picSignature.Height = 0.2!
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.Left = 5.00!
        Me.txtAdvance.Top = 1.10!
        Me.txtAdvance.Width = 2.40!
        Me.txtAdvance.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 0.00!
        Me.txtAmountInWords.Top = 1.32!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.Left = 2.50!
        Me.txtAmountPaid.Top = 1.32!
        Me.txtAmountPaid.Width = 2.40!
        Me.txtAmountPaid.Height = 0.2!
        Me.txtAmountReceived.Name = "txtAmountReceived"
        Me.txtAmountReceived.Left = 5.00!
        Me.txtAmountReceived.Top = 1.32!
        Me.txtAmountReceived.Width = 2.40!
        Me.txtAmountReceived.Height = 0.2!
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Left = 0.00!
        Me.txtBalance.Top = 1.54!
        Me.txtBalance.Width = 2.40!
        Me.txtBalance.Height = 0.2!
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Left = 2.50!
        Me.txtBankName.Top = 1.54!
        Me.txtBankName.Width = 2.40!
        Me.txtBankName.Height = 0.2!
        Me.txtChequeDate.Name = "txtChequeDate"
        Me.txtChequeDate.Left = 5.00!
        Me.txtChequeDate.Top = 1.54!
        Me.txtChequeDate.Width = 2.40!
        Me.txtChequeDate.Height = 0.2!
        Me.txtFooterAddress.Name = "txtFooterAddress"
        Me.txtFooterAddress.Left = 0.00!
        Me.txtFooterAddress.Top = 1.76!
        Me.txtFooterAddress.Width = 2.40!
        Me.txtFooterAddress.Height = 0.2!
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Left = 2.50!
        Me.txtInvoiceNumber.Top = 1.76!
        Me.txtInvoiceNumber.Width = 2.40!
        Me.txtInvoiceNumber.Height = 0.2!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Left = 5.00!
        Me.txtNotes.Top = 1.76!
        Me.txtNotes.Width = 2.40!
        Me.txtNotes.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 0.00!
        Me.txtReference.Top = 1.98!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 2.50!
        Me.txtTotal.Top = 1.98!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.2!
        Me.Sections.Add(Me.HeaderSection)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
