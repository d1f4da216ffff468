Partial Public Class arReceiptTaxA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    Friend WithEvents TextBox39 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox40 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox41 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox42 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox43 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox44 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox45 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblClientName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooter As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeader As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentInfo As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picStamp As DataDynamics.ActiveReports.Picture
    Friend WithEvents ref1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ref2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo25 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo26 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo27 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo28 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo29 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo30 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo31 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo32 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo33 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountInfo9 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAdvance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStamp As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtWithholding As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblExtra1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblExtra2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblExtra3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblExtra4 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblExtra5 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblExtra6 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtChequeDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChequeNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblChequeDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblChequeNumber As DataDynamics.ActiveReports.Label
    Friend WithEvents lblType1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblType2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblType3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblType4 As DataDynamics.ActiveReports.Label

    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.lblHeaderInvoice = New DataDynamics.ActiveReports.Label
        Me.txtBusinessName = New DataDynamics.ActiveReports.TextBox
        Me.txtTaxID = New DataDynamics.ActiveReports.TextBox
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox
        Me.ImgLogo = New DataDynamics.ActiveReports.Picture
        Me.lblHeaderThai = New DataDynamics.ActiveReports.Label
        Me.lblHeaderEng = New DataDynamics.ActiveReports.Label
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox
        Me.txtPrice = New DataDynamics.ActiveReports.TextBox
        Me.txtItem = New DataDynamics.ActiveReports.TextBox
        Me.txtDesc = New DataDynamics.ActiveReports.TextBox
        Me.txtQty = New DataDynamics.ActiveReports.TextBox
        Me.Shape1 = New DataDynamics.ActiveReports.Shape
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox
        Me.Shape2 = New DataDynamics.ActiveReports.Shape
        Me.Label23 = New DataDynamics.ActiveReports.Label
        Me.Label26 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.txtCphone = New DataDynamics.ActiveReports.TextBox
        Me.lblDate = New DataDynamics.ActiveReports.Label
        Me.txtCName = New DataDynamics.ActiveReports.TextBox
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.txtCFax = New DataDynamics.ActiveReports.TextBox
        Me.Shape3 = New DataDynamics.ActiveReports.Shape
        Me.Label22 = New DataDynamics.ActiveReports.Label
        Me.Label16 = New DataDynamics.ActiveReports.Label
        Me.txtEmployee = New DataDynamics.ActiveReports.TextBox
        Me.Label25 = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.lblDateDue = New DataDynamics.ActiveReports.Label
        Me.Label21 = New DataDynamics.ActiveReports.Label
        Me.txtCAddress = New DataDynamics.ActiveReports.TextBox
        Me.lblCustomerID = New DataDynamics.ActiveReports.Label
        Me.txtDateDue = New DataDynamics.ActiveReports.TextBox
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.lblEmployee = New DataDynamics.ActiveReports.Label
        Me.Label17 = New DataDynamics.ActiveReports.Label
        Me.lblInvoiceID = New DataDynamics.ActiveReports.Label
        Me.txtDate = New DataDynamics.ActiveReports.TextBox
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.txtCustomerID = New DataDynamics.ActiveReports.TextBox
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label27 = New DataDynamics.ActiveReports.Label
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label24 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.CrossSectionBox1 = New DataDynamics.ActiveReports.CrossSectionBox
        Me.Label29 = New DataDynamics.ActiveReports.Label
        Me.Line34 = New DataDynamics.ActiveReports.Line
        Me.txtSumDiscount = New DataDynamics.ActiveReports.TextBox
        Me.txtBahtText = New DataDynamics.ActiveReports.TextBox
        Me.txtBusiness = New DataDynamics.ActiveReports.TextBox
        Me.Label37 = New DataDynamics.ActiveReports.Label
        Me.Label39 = New DataDynamics.ActiveReports.Label
        Me.txtNetTotal = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotal = New DataDynamics.ActiveReports.TextBox
        Me.Label31 = New DataDynamics.ActiveReports.Label
        Me.txtRemark = New DataDynamics.ActiveReports.TextBox
        Me.Label34 = New DataDynamics.ActiveReports.Label
        Me.Label32 = New DataDynamics.ActiveReports.Label
        Me.txtSpecialDiscount = New DataDynamics.ActiveReports.TextBox
        Me.txtTaxIncome = New DataDynamics.ActiveReports.TextBox
        Me.Line27 = New DataDynamics.ActiveReports.Line
        Me.lblPayCheque = New DataDynamics.ActiveReports.Label
        Me.Label49 = New DataDynamics.ActiveReports.Label
        Me.Line35 = New DataDynamics.ActiveReports.Line
        Me.Label30 = New DataDynamics.ActiveReports.Label
        Me.lblSpecialDiscount = New DataDynamics.ActiveReports.Label
        Me.txtNetDiscount = New DataDynamics.ActiveReports.TextBox
        Me.Line41 = New DataDynamics.ActiveReports.Line
        Me.lblPrintDatePaid = New DataDynamics.ActiveReports.Label
        Me.Label38 = New DataDynamics.ActiveReports.Label
        Me.chkCash = New DataDynamics.ActiveReports.CheckBox
        Me.chkCheque = New DataDynamics.ActiveReports.CheckBox
        Me.chkTransfer = New DataDynamics.ActiveReports.CheckBox
        Me.lblTaxType = New DataDynamics.ActiveReports.Label
        Me.CrossSectionLine1 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.CrossSectionLine2 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.CrossSectionLine3 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.CrossSectionLine4 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.CrossSectionLine5 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.CrossSectionLine6 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.txtBank = New DataDynamics.ActiveReports.TextBox
        Me.txtBankRef = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.lblCustomerTaxID = New DataDynamics.ActiveReports.Label
        Me.txtCustomerTaxID = New DataDynamics.ActiveReports.TextBox
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblBusinessTaxID = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Label36 = New DataDynamics.ActiveReports.Label
        Me.txtBankBranch = New DataDynamics.ActiveReports.TextBox
        Me.LineCheque = New DataDynamics.ActiveReports.Line
        Me.LineTransfer = New DataDynamics.ActiveReports.Line
        Me.BarcodeInvoiceID = New DataDynamics.ActiveReports.Barcode
        Me.pageNoFMReportInfo = New DataDynamics.ActiveReports.ReportInfo
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Label46 = New DataDynamics.ActiveReports.Label
        Me.Label45 = New DataDynamics.ActiveReports.Label
        Me.Label44 = New DataDynamics.ActiveReports.Label
        Me.lblPayeeName = New DataDynamics.ActiveReports.Label
        Me.Line36 = New DataDynamics.ActiveReports.Line
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Line37 = New DataDynamics.ActiveReports.Line
        Me.lblAuthorizedName = New DataDynamics.ActiveReports.Label
        Me.Label19 = New DataDynamics.ActiveReports.Label
        Me.lblPrintDateReceipt = New DataDynamics.ActiveReports.Label
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.Label33 = New DataDynamics.ActiveReports.Label
        Me.Label42 = New DataDynamics.ActiveReports.Label
        Me.Label43 = New DataDynamics.ActiveReports.Label
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.txtReferenceDoc = New DataDynamics.ActiveReports.TextBox
        Me.Line8 = New DataDynamics.ActiveReports.Line
        Me.chkCreditCard = New DataDynamics.ActiveReports.CheckBox
        Me.Line9 = New DataDynamics.ActiveReports.Line
        Me.picAuthorized = New DataDynamics.ActiveReports.Picture
        Me.picPayee = New DataDynamics.ActiveReports.Picture
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.txtCondition = New DataDynamics.ActiveReports.TextBox
        Me.txtInvoiceID = New DataDynamics.ActiveReports.TextBox
        Me.TitleLabel = New DataDynamics.ActiveReports.Label
        Me.CompanyNameTextBox = New DataDynamics.ActiveReports.TextBox
        Me.SubtitleTextBox = New DataDynamics.ActiveReports.TextBox
        Me.DateTextBox = New DataDynamics.ActiveReports.TextBox
        Me.LogoPicture = New DataDynamics.ActiveReports.Picture
        Me.FieldLabel1 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel2 = New DataDynamics.ActiveReports.Label
        Me.ValueTextBox1 = New DataDynamics.ActiveReports.TextBox
        Me.ValueTextBox2 = New DataDynamics.ActiveReports.TextBox
        Me.ValueTextBox3 = New DataDynamics.ActiveReports.TextBox
        Me.ValueTextBox4 = New DataDynamics.ActiveReports.TextBox
        Me.ValueTextBox5 = New DataDynamics.ActiveReports.TextBox
        Me.ValueTextBox6 = New DataDynamics.ActiveReports.TextBox
        Me.BorderShape1 = New DataDynamics.ActiveReports.Shape
        Me.ValueTextBox7 = New DataDynamics.ActiveReports.TextBox
        Me.BorderShape2 = New DataDynamics.ActiveReports.Shape
        Me.FieldLabel3 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel4 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel5 = New DataDynamics.ActiveReports.Label
        Me.ValueTextBox8 = New DataDynamics.ActiveReports.TextBox
        Me.FieldLabel6 = New DataDynamics.ActiveReports.Label
        Me.ValueTextBox9 = New DataDynamics.ActiveReports.TextBox
        Me.FieldLabel7 = New DataDynamics.ActiveReports.Label
        Me.ValueTextBox10 = New DataDynamics.ActiveReports.TextBox
        Me.BorderShape3 = New DataDynamics.ActiveReports.Shape
        Me.FieldLabel8 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel9 = New DataDynamics.ActiveReports.Label
        Me.ValueTextBox11 = New DataDynamics.ActiveReports.TextBox
        Me.FieldLabel10 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel11 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel12 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel13 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel14 = New DataDynamics.ActiveReports.Label
        Me.ValueTextBox12 = New DataDynamics.ActiveReports.TextBox
        Me.FieldLabel15 = New DataDynamics.ActiveReports.Label
        Me.ValueTextBox13 = New DataDynamics.ActiveReports.TextBox
        Me.FieldLabel16 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel17 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel18 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel19 = New DataDynamics.ActiveReports.Label
        Me.ValueTextBox14 = New DataDynamics.ActiveReports.TextBox
        Me.FieldLabel20 = New DataDynamics.ActiveReports.Label
        Me.ValueTextBox15 = New DataDynamics.ActiveReports.TextBox
        Me.FieldLabel21 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel22 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel23 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel24 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel25 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel26 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel27 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel28 = New DataDynamics.ActiveReports.Label
        Me.TaxSummaryBox = New DataDynamics.ActiveReports.CrossSectionBox
        Me.FieldLabel29 = New DataDynamics.ActiveReports.Label
        Me.DividerLine = New DataDynamics.ActiveReports.Line
        Me.ValueTextBox16 = New DataDynamics.ActiveReports.TextBox
        Me.ValueTextBox17 = New DataDynamics.ActiveReports.TextBox
        Me.ValueTextBox18 = New DataDynamics.ActiveReports.TextBox
        Me.FieldLabel30 = New DataDynamics.ActiveReports.Label
        Me.FieldLabel31 = New DataDynamics.ActiveReports.Label
        Me.ValueTextBox19 = New DataDynamics.ActiveReports.TextBox
        Me.ValueTextBox20 = New DataDynamics.ActiveReports.TextBox
        Me.FieldLabel32 = New DataDynamics.ActiveReports.Label
        Me.ValueTextBox21 = New DataDynamics.ActiveReports.TextBox
        Me.FieldLabel33 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLabel01 = New DataDynamics.ActiveReports.Label
        Me.ReceiptTextBox01 = New DataDynamics.ActiveReports.TextBox
        Me.ReceiptTextBox02 = New DataDynamics.ActiveReports.TextBox
        Me.ReceiptLine01 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLabel02 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLabel03 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLine02 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLabel04 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLabel05 = New DataDynamics.ActiveReports.Label
        Me.ReceiptTextBox03 = New DataDynamics.ActiveReports.TextBox
        Me.ReceiptLine03 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLabel06 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLabel07 = New DataDynamics.ActiveReports.Label
        Me.ReceiptCheckBox01 = New DataDynamics.ActiveReports.CheckBox
        Me.ReceiptCheckBox02 = New DataDynamics.ActiveReports.CheckBox
        Me.ReceiptCheckBox03 = New DataDynamics.ActiveReports.CheckBox
        Me.ReceiptLabel08 = New DataDynamics.ActiveReports.Label
        Me.ReceiptCrossLine01 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.ReceiptCrossLine02 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.ReceiptCrossLine03 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.ReceiptCrossLine04 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.ReceiptCrossLine05 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.ReceiptCrossLine06 = New DataDynamics.ActiveReports.CrossSectionLine
        Me.ReceiptTextBox04 = New DataDynamics.ActiveReports.TextBox
        Me.ReceiptTextBox05 = New DataDynamics.ActiveReports.TextBox
        Me.ReceiptLine04 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLabel09 = New DataDynamics.ActiveReports.Label
        Me.ReceiptTextBox06 = New DataDynamics.ActiveReports.TextBox
        Me.ReceiptLine05 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLabel10 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLine06 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLabel11 = New DataDynamics.ActiveReports.Label
        Me.ReceiptTextBox07 = New DataDynamics.ActiveReports.TextBox
        Me.ReceiptLine07 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLine08 = New DataDynamics.ActiveReports.Line
        Me.ReceiptBarcode01 = New DataDynamics.ActiveReports.Barcode
        Me.ReceiptReportInfo = New DataDynamics.ActiveReports.ReportInfo
        Me.ReceiptLine09 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLabel12 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLabel13 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLabel14 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLabel15 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLine10 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLabel16 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLine11 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLabel17 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLabel18 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLabel19 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLine12 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLabel20 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLabel21 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLabel22 = New DataDynamics.ActiveReports.Label
        Me.ReceiptLine13 = New DataDynamics.ActiveReports.Line
        Me.ReceiptLine14 = New DataDynamics.ActiveReports.Line
        Me.ReceiptTextBox08 = New DataDynamics.ActiveReports.TextBox
        Me.ReceiptLine15 = New DataDynamics.ActiveReports.Line
        Me.ReceiptCheckBox04 = New DataDynamics.ActiveReports.CheckBox
        Me.ReceiptLine16 = New DataDynamics.ActiveReports.Line
        Me.ReceiptPicture01 = New DataDynamics.ActiveReports.Picture
        Me.ReceiptPicture02 = New DataDynamics.ActiveReports.Picture
        Me.ReceiptLabel23 = New DataDynamics.ActiveReports.Label
        Me.ReceiptTextBox09 = New DataDynamics.ActiveReports.TextBox
        Me.ReceiptTextBox10 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox39 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox40 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox41 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox42 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox43 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox44 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox45 = New DataDynamics.ActiveReports.TextBox
        Me.lblClientName = New DataDynamics.ActiveReports.Label
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblFooter = New DataDynamics.ActiveReports.Label
        Me.lblHeader = New DataDynamics.ActiveReports.Label
        Me.lblHeaderDate = New DataDynamics.ActiveReports.Label
        Me.lblPaymentInfo = New DataDynamics.ActiveReports.Label
        Me.picLogo = New DataDynamics.ActiveReports.Picture
        Me.picStamp = New DataDynamics.ActiveReports.Picture
        Me.ref1 = New DataDynamics.ActiveReports.TextBox
        Me.ref2 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo10 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo11 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo12 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo13 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo14 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo15 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo16 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo17 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo18 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo19 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo2 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo20 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo21 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo22 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo23 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo24 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo25 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo26 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo27 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo28 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo29 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo3 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo30 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo31 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo32 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo33 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo4 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo5 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo6 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo7 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo8 = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountInfo9 = New DataDynamics.ActiveReports.TextBox
        Me.txtAdvance = New DataDynamics.ActiveReports.TextBox
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox
        Me.txtCompanyAddress = New DataDynamics.ActiveReports.TextBox
        Me.txtNote = New DataDynamics.ActiveReports.TextBox
        Me.txtReceiptNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtReference = New DataDynamics.ActiveReports.TextBox
        Me.txtStamp = New DataDynamics.ActiveReports.TextBox
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.txtWithholding = New DataDynamics.ActiveReports.TextBox
        Me.lblExtra1 = New DataDynamics.ActiveReports.Label
        Me.lblExtra2 = New DataDynamics.ActiveReports.Label
        Me.lblExtra3 = New DataDynamics.ActiveReports.Label
        Me.lblExtra4 = New DataDynamics.ActiveReports.Label
        Me.lblExtra5 = New DataDynamics.ActiveReports.Label
        Me.lblExtra6 = New DataDynamics.ActiveReports.Label
        Me.txtChequeDate = New DataDynamics.ActiveReports.TextBox
        Me.txtChequeNumber = New DataDynamics.ActiveReports.TextBox
        Me.lblChequeDate = New DataDynamics.ActiveReports.Label
        Me.lblChequeNumber = New DataDynamics.ActiveReports.Label
        Me.lblType1 = New DataDynamics.ActiveReports.Label
        Me.lblType2 = New DataDynamics.ActiveReports.Label
        Me.lblType3 = New DataDynamics.ActiveReports.Label
        Me.lblType4 = New DataDynamics.ActiveReports.Label
        CType(Me.lblHeaderInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBusinessName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeaderThai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeaderEng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDesc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shape2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCphone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shape3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDateDue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCustomerID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateDue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInvoiceID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CrossSectionBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBahtText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBusiness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRemark, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpecialDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaxIncome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPayCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSpecialDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetDiscount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPrintDatePaid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTaxType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CrossSectionLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CrossSectionLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CrossSectionLine3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CrossSectionLine4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CrossSectionLine5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CrossSectionLine6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCustomerTaxID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomerTaxID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBusinessTaxID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankBranch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LineCheque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LineTransfer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarcodeInvoiceID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pageNoFMReportInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPayeeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAuthorizedName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPrintDateReceipt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferenceDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCreditCard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAuthorized, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPayee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyNameTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubtitleTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateTextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderShape1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderShape2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderShape3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxSummaryBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DividerLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueTextBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldLabel33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptTextBox01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptTextBox02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptTextBox03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptCheckBox01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptCheckBox02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptCheckBox03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptCrossLine01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptCrossLine02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptCrossLine03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptCrossLine04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptCrossLine05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptCrossLine06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptTextBox04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptTextBox05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptTextBox06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptTextBox07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptBarcode01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptReportInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptTextBox08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptCheckBox04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLine16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptPicture01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptPicture02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptLabel23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptTextBox09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptTextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblClientName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeaderDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPaymentInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStamp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ref1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ref2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountInfo9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdvance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmountInWords, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompanyAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReceiptNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStamp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWithholding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblExtra1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblExtra2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblExtra3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblExtra4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblExtra5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblExtra6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChequeDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChequeNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChequeDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblChequeNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblType1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblType2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblType3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblType4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblHeaderInvoice, Me.txtBusinessName, Me.txtTaxID, Me.txtAddress, Me.ImgLogo, Me.lblHeaderThai, Me.lblHeaderEng, Me.Shape1, Me.Shape2, Me.Label23, Me.Label26, Me.Label10, Me.txtCphone, Me.lblDate, Me.txtCName, Me.Label12, Me.txtCFax, Me.Shape3, Me.Label22, Me.Label16, Me.txtEmployee, Me.Label25, Me.Label11, Me.Label13, Me.lblDateDue, Me.Label21, Me.txtCAddress, Me.lblCustomerID, Me.txtDateDue, Me.Label15, Me.lblEmployee, Me.Label17, Me.lblInvoiceID, Me.txtDate, Me.Label8, Me.txtCustomerID, Me.Label6, Me.Label7, Me.Label27, Me.Label14, Me.Label9, Me.Label24, Me.Label3, Me.Label4, Me.CrossSectionBox1, Me.Label29, Me.Line34, Me.txtSumDiscount, Me.txtBahtText, Me.txtBusiness, Me.Label37, Me.Label39, Me.txtNetTotal, Me.txtGrandTotal, Me.Label31, Me.txtRemark, Me.Label34, Me.Label32, Me.txtSpecialDiscount, Me.txtTaxIncome, Me.Line27, Me.lblPayCheque, Me.Label49, Me.Line35, Me.Label30, Me.lblSpecialDiscount, Me.txtNetDiscount, Me.Line41, Me.lblPrintDatePaid, Me.Label38, Me.chkCash, Me.chkCheque, Me.chkTransfer, Me.lblTaxType, Me.CrossSectionLine1, Me.CrossSectionLine2, Me.CrossSectionLine3, Me.CrossSectionLine4, Me.CrossSectionLine5, Me.CrossSectionLine6, Me.txtBank, Me.txtBankRef, Me.Line1, Me.lblCustomerTaxID, Me.txtCustomerTaxID, Me.Line3, Me.lblBusinessTaxID, Me.Line5, Me.Label36, Me.txtBankBranch, Me.LineCheque, Me.LineTransfer, Me.BarcodeInvoiceID, Me.pageNoFMReportInfo, Me.Line2, Me.Label46, Me.Label45, Me.Label44, Me.lblPayeeName, Me.Line36, Me.Label2, Me.Line37, Me.lblAuthorizedName, Me.Label19, Me.lblPrintDateReceipt, Me.Line4, Me.Label33, Me.Label42, Me.Label43, Me.Line6, Me.Line7, Me.txtReferenceDoc, Me.Line8, Me.chkCreditCard, Me.Line9, Me.picAuthorized, Me.picPayee, Me.Label1, Me.txtCondition, Me.txtInvoiceID, Me.TitleLabel, Me.CompanyNameTextBox, Me.SubtitleTextBox, Me.DateTextBox, Me.LogoPicture, Me.FieldLabel1, Me.FieldLabel2, Me.ValueTextBox1, Me.ValueTextBox2, Me.ValueTextBox3, Me.ValueTextBox4, Me.ValueTextBox5, Me.ValueTextBox6, Me.BorderShape1, Me.ValueTextBox7, Me.BorderShape2, Me.FieldLabel3, Me.FieldLabel4, Me.FieldLabel5, Me.ValueTextBox8, Me.FieldLabel6, Me.ValueTextBox9, Me.FieldLabel7, Me.ValueTextBox10, Me.BorderShape3, Me.FieldLabel8, Me.FieldLabel9, Me.ValueTextBox11, Me.FieldLabel10, Me.FieldLabel11, Me.FieldLabel12, Me.FieldLabel13, Me.FieldLabel14, Me.ValueTextBox12, Me.FieldLabel15, Me.ValueTextBox13, Me.FieldLabel16, Me.FieldLabel17, Me.FieldLabel18, Me.FieldLabel19, Me.ValueTextBox14, Me.FieldLabel20, Me.ValueTextBox15, Me.FieldLabel21, Me.FieldLabel22, Me.FieldLabel23, Me.FieldLabel24, Me.FieldLabel25, Me.FieldLabel26, Me.FieldLabel27, Me.FieldLabel28, Me.TaxSummaryBox, Me.FieldLabel29, Me.DividerLine, Me.ValueTextBox16, Me.ValueTextBox17, Me.ValueTextBox18, Me.FieldLabel30, Me.FieldLabel31, Me.ValueTextBox19, Me.ValueTextBox20, Me.FieldLabel32, Me.ValueTextBox21, Me.FieldLabel33, Me.ReceiptLabel01, Me.ReceiptTextBox01, Me.ReceiptTextBox02, Me.ReceiptLine01, Me.ReceiptLabel02, Me.ReceiptLabel03, Me.ReceiptLine02, Me.ReceiptLabel04, Me.ReceiptLabel05, Me.ReceiptTextBox03, Me.ReceiptLine03, Me.ReceiptLabel06, Me.ReceiptLabel07, Me.ReceiptCheckBox01, Me.ReceiptCheckBox02, Me.ReceiptCheckBox03, Me.ReceiptLabel08, Me.ReceiptCrossLine01, Me.ReceiptCrossLine02, Me.ReceiptCrossLine03, Me.ReceiptCrossLine04, Me.ReceiptCrossLine05, Me.ReceiptCrossLine06, Me.ReceiptTextBox04, Me.ReceiptTextBox05, Me.ReceiptLine04, Me.ReceiptLabel09, Me.ReceiptTextBox06, Me.ReceiptLine05, Me.ReceiptLabel10, Me.ReceiptLine06, Me.ReceiptLabel11, Me.ReceiptTextBox07, Me.ReceiptLine07, Me.ReceiptLine08, Me.ReceiptBarcode01, Me.ReceiptReportInfo, Me.ReceiptLine09, Me.ReceiptLabel12, Me.ReceiptLabel13, Me.ReceiptLabel14, Me.ReceiptLabel15, Me.ReceiptLine10, Me.ReceiptLabel16, Me.ReceiptLine11, Me.ReceiptLabel17, Me.ReceiptLabel18, Me.ReceiptLabel19, Me.ReceiptLine12, Me.ReceiptLabel20, Me.ReceiptLabel21, Me.ReceiptLabel22, Me.ReceiptLine13, Me.ReceiptLine14, Me.ReceiptTextBox08, Me.ReceiptLine15, Me.ReceiptCheckBox04, Me.ReceiptLine16, Me.ReceiptPicture01, Me.ReceiptPicture02, Me.ReceiptLabel23, Me.ReceiptTextBox09, Me.ReceiptTextBox10, Me.lblClientName, Me.lblCompanyName, Me.lblHeader, Me.lblHeaderDate, Me.picLogo, Me.ref1, Me.ref2, Me.txtAccountInfo10, Me.txtAccountInfo11, Me.txtAccountInfo12, Me.txtAccountInfo13, Me.txtAccountInfo14, Me.txtAccountInfo15, Me.txtAccountInfo16, Me.txtAccountInfo17, Me.txtAccountInfo18, Me.txtAccountInfo19, Me.txtAccountInfo2, Me.txtAccountInfo20, Me.txtAccountInfo21, Me.txtAccountInfo22, Me.txtAccountInfo23, Me.txtAccountInfo24, Me.txtAccountInfo25, Me.txtAccountInfo26, Me.txtAccountInfo27, Me.txtAccountInfo28, Me.txtAccountInfo29, Me.txtAccountInfo3, Me.txtAccountInfo30, Me.txtAccountInfo31, Me.txtAccountInfo32, Me.txtAccountInfo33, Me.txtAccountInfo4, Me.txtAccountInfo5, Me.txtAccountInfo6, Me.txtAccountInfo7, Me.txtAccountInfo8, Me.txtAccountInfo9, Me.txtCompanyAddress, Me.txtReceiptNumber, Me.txtReference, Me.lblExtra1, Me.lblExtra2, Me.lblExtra3, Me.lblExtra4, Me.lblExtra5, Me.lblExtra6, Me.txtChequeDate, Me.txtChequeNumber, Me.lblChequeDate, Me.lblChequeNumber, Me.lblType1, Me.lblType2, Me.lblType3, Me.lblType4})
        Me.PageHeader1.Height = 15.2!
        Me.PageHeader1.Name = "PageHeader1"
        Me.lblHeaderInvoice.Name = "lblHeaderInvoice"
        Me.lblHeaderInvoice.Left = 0.0!
        Me.lblHeaderInvoice.Top = 0.0!
        Me.lblHeaderInvoice.Width = 1.875!
        Me.lblHeaderInvoice.Height = 0.2!
        Me.txtBusinessName.Name = "txtBusinessName"
        Me.txtBusinessName.Left = 1.875!
        Me.txtBusinessName.Top = 0.0!
        Me.txtBusinessName.Width = 1.875!
        Me.txtBusinessName.Height = 0.2!
        Me.txtTaxID.Name = "txtTaxID"
        Me.txtTaxID.Left = 3.75!
        Me.txtTaxID.Top = 0.0!
        Me.txtTaxID.Width = 1.875!
        Me.txtTaxID.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 5.625!
        Me.txtAddress.Top = 0.0!
        Me.txtAddress.Width = 1.875!
        Me.txtAddress.Height = 0.2!
        Me.ImgLogo.Name = "ImgLogo"
        Me.ImgLogo.Left = 0.0!
        Me.ImgLogo.Top = 0.2!
        Me.ImgLogo.Width = 1.875!
        Me.ImgLogo.Height = 0.2!
        Me.lblHeaderThai.Name = "lblHeaderThai"
        Me.lblHeaderThai.Left = 1.875!
        Me.lblHeaderThai.Top = 0.2!
        Me.lblHeaderThai.Width = 1.875!
        Me.lblHeaderThai.Height = 0.2!
        Me.lblHeaderEng.Name = "lblHeaderEng"
        Me.lblHeaderEng.Left = 3.75!
        Me.lblHeaderEng.Top = 0.2!
        Me.lblHeaderEng.Width = 1.875!
        Me.lblHeaderEng.Height = 0.2!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Left = 5.625!
        Me.Shape1.Top = 0.2!
        Me.Shape1.Width = 1.875!
        Me.Shape1.Height = 0.2!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Left = 0.0!
        Me.Shape2.Top = 0.4!
        Me.Shape2.Width = 1.875!
        Me.Shape2.Height = 0.2!
        Me.Label23.Name = "Label23"
        Me.Label23.Left = 1.875!
        Me.Label23.Top = 0.4!
        Me.Label23.Width = 1.875!
        Me.Label23.Height = 0.2!
        Me.Label26.Name = "Label26"
        Me.Label26.Left = 3.75!
        Me.Label26.Top = 0.4!
        Me.Label26.Width = 1.875!
        Me.Label26.Height = 0.2!
        Me.Label10.Name = "Label10"
        Me.Label10.Left = 5.625!
        Me.Label10.Top = 0.4!
        Me.Label10.Width = 1.875!
        Me.Label10.Height = 0.2!
        Me.txtCphone.Name = "txtCphone"
        Me.txtCphone.Left = 0.0!
        Me.txtCphone.Top = 0.6!
        Me.txtCphone.Width = 1.875!
        Me.txtCphone.Height = 0.2!
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Left = 1.875!
        Me.lblDate.Top = 0.6!
        Me.lblDate.Width = 1.875!
        Me.lblDate.Height = 0.2!
        Me.txtCName.Name = "txtCName"
        Me.txtCName.Left = 3.75!
        Me.txtCName.Top = 0.6!
        Me.txtCName.Width = 1.875!
        Me.txtCName.Height = 0.2!
        Me.Label12.Name = "Label12"
        Me.Label12.Left = 5.625!
        Me.Label12.Top = 0.6!
        Me.Label12.Width = 1.875!
        Me.Label12.Height = 0.2!
        Me.txtCFax.Name = "txtCFax"
        Me.txtCFax.Left = 0.0!
        Me.txtCFax.Top = 0.8!
        Me.txtCFax.Width = 1.875!
        Me.txtCFax.Height = 0.2!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.Left = 1.875!
        Me.Shape3.Top = 0.8!
        Me.Shape3.Width = 1.875!
        Me.Shape3.Height = 0.2!
        Me.Label22.Name = "Label22"
        Me.Label22.Left = 3.75!
        Me.Label22.Top = 0.8!
        Me.Label22.Width = 1.875!
        Me.Label22.Height = 0.2!
        Me.Label16.Name = "Label16"
        Me.Label16.Left = 5.625!
        Me.Label16.Top = 0.8!
        Me.Label16.Width = 1.875!
        Me.Label16.Height = 0.2!
        Me.txtEmployee.Name = "txtEmployee"
        Me.txtEmployee.Left = 0.0!
        Me.txtEmployee.Top = 1.0!
        Me.txtEmployee.Width = 1.875!
        Me.txtEmployee.Height = 0.2!
        Me.Label25.Name = "Label25"
        Me.Label25.Left = 1.875!
        Me.Label25.Top = 1.0!
        Me.Label25.Width = 1.875!
        Me.Label25.Height = 0.2!
        Me.Label11.Name = "Label11"
        Me.Label11.Left = 3.75!
        Me.Label11.Top = 1.0!
        Me.Label11.Width = 1.875!
        Me.Label11.Height = 0.2!
        Me.Label13.Name = "Label13"
        Me.Label13.Left = 5.625!
        Me.Label13.Top = 1.0!
        Me.Label13.Width = 1.875!
        Me.Label13.Height = 0.2!
        Me.lblDateDue.Name = "lblDateDue"
        Me.lblDateDue.Left = 0.0!
        Me.lblDateDue.Top = 1.2!
        Me.lblDateDue.Width = 1.875!
        Me.lblDateDue.Height = 0.2!
        Me.Label21.Name = "Label21"
        Me.Label21.Left = 1.875!
        Me.Label21.Top = 1.2!
        Me.Label21.Width = 1.875!
        Me.Label21.Height = 0.2!
        Me.txtCAddress.Name = "txtCAddress"
        Me.txtCAddress.Left = 3.75!
        Me.txtCAddress.Top = 1.2!
        Me.txtCAddress.Width = 1.875!
        Me.txtCAddress.Height = 0.2!
        Me.lblCustomerID.Name = "lblCustomerID"
        Me.lblCustomerID.Left = 5.625!
        Me.lblCustomerID.Top = 1.2!
        Me.lblCustomerID.Width = 1.875!
        Me.lblCustomerID.Height = 0.2!
        Me.txtDateDue.Name = "txtDateDue"
        Me.txtDateDue.Left = 0.0!
        Me.txtDateDue.Top = 1.4!
        Me.txtDateDue.Width = 1.875!
        Me.txtDateDue.Height = 0.2!
        Me.Label15.Name = "Label15"
        Me.Label15.Left = 1.875!
        Me.Label15.Top = 1.4!
        Me.Label15.Width = 1.875!
        Me.Label15.Height = 0.2!
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Left = 3.75!
        Me.lblEmployee.Top = 1.4!
        Me.lblEmployee.Width = 1.875!
        Me.lblEmployee.Height = 0.2!
        Me.Label17.Name = "Label17"
        Me.Label17.Left = 5.625!
        Me.Label17.Top = 1.4!
        Me.Label17.Width = 1.875!
        Me.Label17.Height = 0.2!
        Me.lblInvoiceID.Name = "lblInvoiceID"
        Me.lblInvoiceID.Left = 0.0!
        Me.lblInvoiceID.Top = 1.6!
        Me.lblInvoiceID.Width = 1.875!
        Me.lblInvoiceID.Height = 0.2!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Left = 1.875!
        Me.txtDate.Top = 1.6!
        Me.txtDate.Width = 1.875!
        Me.txtDate.Height = 0.2!
        Me.Label8.Name = "Label8"
        Me.Label8.Left = 3.75!
        Me.Label8.Top = 1.6!
        Me.Label8.Width = 1.875!
        Me.Label8.Height = 0.2!
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.Left = 5.625!
        Me.txtCustomerID.Top = 1.6!
        Me.txtCustomerID.Width = 1.875!
        Me.txtCustomerID.Height = 0.2!
        Me.Label6.Name = "Label6"
        Me.Label6.Left = 0.0!
        Me.Label6.Top = 1.8!
        Me.Label6.Width = 1.875!
        Me.Label6.Height = 0.2!
        Me.Label7.Name = "Label7"
        Me.Label7.Left = 1.875!
        Me.Label7.Top = 1.8!
        Me.Label7.Width = 1.875!
        Me.Label7.Height = 0.2!
        Me.Label27.Name = "Label27"
        Me.Label27.Left = 3.75!
        Me.Label27.Top = 1.8!
        Me.Label27.Width = 1.875!
        Me.Label27.Height = 0.2!
        Me.Label14.Name = "Label14"
        Me.Label14.Left = 5.625!
        Me.Label14.Top = 1.8!
        Me.Label14.Width = 1.875!
        Me.Label14.Height = 0.2!
        Me.Label9.Name = "Label9"
        Me.Label9.Left = 0.0!
        Me.Label9.Top = 2.0!
        Me.Label9.Width = 1.875!
        Me.Label9.Height = 0.2!
        Me.Label24.Name = "Label24"
        Me.Label24.Left = 1.875!
        Me.Label24.Top = 2.0!
        Me.Label24.Width = 1.875!
        Me.Label24.Height = 0.2!
        Me.Label3.Name = "Label3"
        Me.Label3.Left = 3.75!
        Me.Label3.Top = 2.0!
        Me.Label3.Width = 1.875!
        Me.Label3.Height = 0.2!
        Me.Label4.Name = "Label4"
        Me.Label4.Left = 5.625!
        Me.Label4.Top = 2.0!
        Me.Label4.Width = 1.875!
        Me.Label4.Height = 0.2!
        Me.CrossSectionBox1.Name = "CrossSectionBox1"
        Me.CrossSectionBox1.Left = 0.0!
        Me.CrossSectionBox1.Top = 2.2!
        Me.CrossSectionBox1.Width = 1.875!
        Me.CrossSectionBox1.Height = 0.2!
        Me.Label29.Name = "Label29"
        Me.Label29.Left = 1.875!
        Me.Label29.Top = 2.2!
        Me.Label29.Width = 1.875!
        Me.Label29.Height = 0.2!
        Me.Line34.Name = "Line34"
        Me.Line34.X1 = 3.75!
        Me.Line34.X2 = 5.625!
        Me.Line34.Y1 = 2.2!
        Me.Line34.Y2 = 2.2!
        Me.txtSumDiscount.Name = "txtSumDiscount"
        Me.txtSumDiscount.Left = 5.625!
        Me.txtSumDiscount.Top = 2.2!
        Me.txtSumDiscount.Width = 1.875!
        Me.txtSumDiscount.Height = 0.2!
        Me.txtBahtText.Name = "txtBahtText"
        Me.txtBahtText.Left = 0.0!
        Me.txtBahtText.Top = 2.4!
        Me.txtBahtText.Width = 1.875!
        Me.txtBahtText.Height = 0.2!
        Me.txtBusiness.Name = "txtBusiness"
        Me.txtBusiness.Left = 1.875!
        Me.txtBusiness.Top = 2.4!
        Me.txtBusiness.Width = 1.875!
        Me.txtBusiness.Height = 0.2!
        Me.Label37.Name = "Label37"
        Me.Label37.Left = 3.75!
        Me.Label37.Top = 2.4!
        Me.Label37.Width = 1.875!
        Me.Label37.Height = 0.2!
        Me.Label39.Name = "Label39"
        Me.Label39.Left = 5.625!
        Me.Label39.Top = 2.4!
        Me.Label39.Width = 1.875!
        Me.Label39.Height = 0.2!
        Me.txtNetTotal.Name = "txtNetTotal"
        Me.txtNetTotal.Left = 0.0!
        Me.txtNetTotal.Top = 2.6!
        Me.txtNetTotal.Width = 1.875!
        Me.txtNetTotal.Height = 0.2!
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.Left = 1.875!
        Me.txtGrandTotal.Top = 2.6!
        Me.txtGrandTotal.Width = 1.875!
        Me.txtGrandTotal.Height = 0.2!
        Me.Label31.Name = "Label31"
        Me.Label31.Left = 3.75!
        Me.Label31.Top = 2.6!
        Me.Label31.Width = 1.875!
        Me.Label31.Height = 0.2!
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Left = 5.625!
        Me.txtRemark.Top = 2.6!
        Me.txtRemark.Width = 1.875!
        Me.txtRemark.Height = 0.2!
        Me.Label34.Name = "Label34"
        Me.Label34.Left = 0.0!
        Me.Label34.Top = 2.8!
        Me.Label34.Width = 1.875!
        Me.Label34.Height = 0.2!
        Me.Label32.Name = "Label32"
        Me.Label32.Left = 1.875!
        Me.Label32.Top = 2.8!
        Me.Label32.Width = 1.875!
        Me.Label32.Height = 0.2!
        Me.txtSpecialDiscount.Name = "txtSpecialDiscount"
        Me.txtSpecialDiscount.Left = 3.75!
        Me.txtSpecialDiscount.Top = 2.8!
        Me.txtSpecialDiscount.Width = 1.875!
        Me.txtSpecialDiscount.Height = 0.2!
        Me.txtTaxIncome.Name = "txtTaxIncome"
        Me.txtTaxIncome.Left = 5.625!
        Me.txtTaxIncome.Top = 2.8!
        Me.txtTaxIncome.Width = 1.875!
        Me.txtTaxIncome.Height = 0.2!
        Me.Line27.Name = "Line27"
        Me.Line27.X1 = 0.0!
        Me.Line27.X2 = 1.875!
        Me.Line27.Y1 = 3.0!
        Me.Line27.Y2 = 3.0!
        Me.lblPayCheque.Name = "lblPayCheque"
        Me.lblPayCheque.Left = 1.875!
        Me.lblPayCheque.Top = 3.0!
        Me.lblPayCheque.Width = 1.875!
        Me.lblPayCheque.Height = 0.2!
        Me.Label49.Name = "Label49"
        Me.Label49.Left = 3.75!
        Me.Label49.Top = 3.0!
        Me.Label49.Width = 1.875!
        Me.Label49.Height = 0.2!
        Me.Line35.Name = "Line35"
        Me.Line35.X1 = 5.625!
        Me.Line35.X2 = 7.5!
        Me.Line35.Y1 = 3.0!
        Me.Line35.Y2 = 3.0!
        Me.Label30.Name = "Label30"
        Me.Label30.Left = 0.0!
        Me.Label30.Top = 3.2!
        Me.Label30.Width = 1.875!
        Me.Label30.Height = 0.2!
        Me.lblSpecialDiscount.Name = "lblSpecialDiscount"
        Me.lblSpecialDiscount.Left = 1.875!
        Me.lblSpecialDiscount.Top = 3.2!
        Me.lblSpecialDiscount.Width = 1.875!
        Me.lblSpecialDiscount.Height = 0.2!
        Me.txtNetDiscount.Name = "txtNetDiscount"
        Me.txtNetDiscount.Left = 3.75!
        Me.txtNetDiscount.Top = 3.2!
        Me.txtNetDiscount.Width = 1.875!
        Me.txtNetDiscount.Height = 0.2!
        Me.Line41.Name = "Line41"
        Me.Line41.X1 = 5.625!
        Me.Line41.X2 = 7.5!
        Me.Line41.Y1 = 3.2!
        Me.Line41.Y2 = 3.2!
        Me.lblPrintDatePaid.Name = "lblPrintDatePaid"
        Me.lblPrintDatePaid.Left = 0.0!
        Me.lblPrintDatePaid.Top = 3.4!
        Me.lblPrintDatePaid.Width = 1.875!
        Me.lblPrintDatePaid.Height = 0.2!
        Me.Label38.Name = "Label38"
        Me.Label38.Left = 1.875!
        Me.Label38.Top = 3.4!
        Me.Label38.Width = 1.875!
        Me.Label38.Height = 0.2!
        Me.chkCash.Name = "chkCash"
        Me.chkCash.Left = 3.75!
        Me.chkCash.Top = 3.4!
        Me.chkCash.Width = 1.875!
        Me.chkCash.Height = 0.2!
        Me.chkCheque.Name = "chkCheque"
        Me.chkCheque.Left = 5.625!
        Me.chkCheque.Top = 3.4!
        Me.chkCheque.Width = 1.875!
        Me.chkCheque.Height = 0.2!
        Me.chkTransfer.Name = "chkTransfer"
        Me.chkTransfer.Left = 0.0!
        Me.chkTransfer.Top = 3.6!
        Me.chkTransfer.Width = 1.875!
        Me.chkTransfer.Height = 0.2!
        Me.lblTaxType.Name = "lblTaxType"
        Me.lblTaxType.Left = 1.875!
        Me.lblTaxType.Top = 3.6!
        Me.lblTaxType.Width = 1.875!
        Me.lblTaxType.Height = 0.2!
        Me.CrossSectionLine1.Name = "CrossSectionLine1"
        Me.CrossSectionLine1.Left = 3.75!
        Me.CrossSectionLine1.Top = 3.6!
        Me.CrossSectionLine1.Width = 1.875!
        Me.CrossSectionLine1.Height = 0.2!
        Me.CrossSectionLine2.Name = "CrossSectionLine2"
        Me.CrossSectionLine2.Left = 5.625!
        Me.CrossSectionLine2.Top = 3.6!
        Me.CrossSectionLine2.Width = 1.875!
        Me.CrossSectionLine2.Height = 0.2!
        Me.CrossSectionLine3.Name = "CrossSectionLine3"
        Me.CrossSectionLine3.Left = 0.0!
        Me.CrossSectionLine3.Top = 3.8!
        Me.CrossSectionLine3.Width = 1.875!
        Me.CrossSectionLine3.Height = 0.2!
        Me.CrossSectionLine4.Name = "CrossSectionLine4"
        Me.CrossSectionLine4.Left = 1.875!
        Me.CrossSectionLine4.Top = 3.8!
        Me.CrossSectionLine4.Width = 1.875!
        Me.CrossSectionLine4.Height = 0.2!
        Me.CrossSectionLine5.Name = "CrossSectionLine5"
        Me.CrossSectionLine5.Left = 3.75!
        Me.CrossSectionLine5.Top = 3.8!
        Me.CrossSectionLine5.Width = 1.875!
        Me.CrossSectionLine5.Height = 0.2!
        Me.CrossSectionLine6.Name = "CrossSectionLine6"
        Me.CrossSectionLine6.Left = 5.625!
        Me.CrossSectionLine6.Top = 3.8!
        Me.CrossSectionLine6.Width = 1.875!
        Me.CrossSectionLine6.Height = 0.2!
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Left = 0.0!
        Me.txtBank.Top = 4.0!
        Me.txtBank.Width = 1.875!
        Me.txtBank.Height = 0.2!
        Me.txtBankRef.Name = "txtBankRef"
        Me.txtBankRef.Left = 1.875!
        Me.txtBankRef.Top = 4.0!
        Me.txtBankRef.Width = 1.875!
        Me.txtBankRef.Height = 0.2!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 3.75!
        Me.Line1.X2 = 5.625!
        Me.Line1.Y1 = 4.0!
        Me.Line1.Y2 = 4.0!
        Me.lblCustomerTaxID.Name = "lblCustomerTaxID"
        Me.lblCustomerTaxID.Left = 5.625!
        Me.lblCustomerTaxID.Top = 4.0!
        Me.lblCustomerTaxID.Width = 1.875!
        Me.lblCustomerTaxID.Height = 0.2!
        Me.txtCustomerTaxID.Name = "txtCustomerTaxID"
        Me.txtCustomerTaxID.Left = 0.0!
        Me.txtCustomerTaxID.Top = 4.2!
        Me.txtCustomerTaxID.Width = 1.875!
        Me.txtCustomerTaxID.Height = 0.2!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 1.875!
        Me.Line3.X2 = 3.75!
        Me.Line3.Y1 = 4.2!
        Me.Line3.Y2 = 4.2!
        Me.lblBusinessTaxID.Name = "lblBusinessTaxID"
        Me.lblBusinessTaxID.Left = 3.75!
        Me.lblBusinessTaxID.Top = 4.2!
        Me.lblBusinessTaxID.Width = 1.875!
        Me.lblBusinessTaxID.Height = 0.2!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 5.625!
        Me.Line5.X2 = 7.5!
        Me.Line5.Y1 = 4.2!
        Me.Line5.Y2 = 4.2!
        Me.Label36.Name = "Label36"
        Me.Label36.Left = 0.0!
        Me.Label36.Top = 4.4!
        Me.Label36.Width = 1.875!
        Me.Label36.Height = 0.2!
        Me.txtBankBranch.Name = "txtBankBranch"
        Me.txtBankBranch.Left = 1.875!
        Me.txtBankBranch.Top = 4.4!
        Me.txtBankBranch.Width = 1.875!
        Me.txtBankBranch.Height = 0.2!
        Me.LineCheque.Name = "LineCheque"
        Me.LineCheque.X1 = 3.75!
        Me.LineCheque.X2 = 5.625!
        Me.LineCheque.Y1 = 4.4!
        Me.LineCheque.Y2 = 4.4!
        Me.LineTransfer.Name = "LineTransfer"
        Me.LineTransfer.X1 = 5.625!
        Me.LineTransfer.X2 = 7.5!
        Me.LineTransfer.Y1 = 4.4!
        Me.LineTransfer.Y2 = 4.4!
        Me.BarcodeInvoiceID.Name = "BarcodeInvoiceID"
        Me.BarcodeInvoiceID.Left = 0.0!
        Me.BarcodeInvoiceID.Top = 4.6!
        Me.BarcodeInvoiceID.Width = 1.875!
        Me.BarcodeInvoiceID.Height = 0.2!
        Me.pageNoFMReportInfo.Name = "pageNoFMReportInfo"
        Me.pageNoFMReportInfo.Left = 1.875!
        Me.pageNoFMReportInfo.Top = 4.6!
        Me.pageNoFMReportInfo.Width = 1.875!
        Me.pageNoFMReportInfo.Height = 0.2!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 3.75!
        Me.Line2.X2 = 5.625!
        Me.Line2.Y1 = 4.6!
        Me.Line2.Y2 = 4.6!
        Me.Label46.Name = "Label46"
        Me.Label46.Left = 5.625!
        Me.Label46.Top = 4.6!
        Me.Label46.Width = 1.875!
        Me.Label46.Height = 0.2!
        Me.Label45.Name = "Label45"
        Me.Label45.Left = 0.0!
        Me.Label45.Top = 4.8!
        Me.Label45.Width = 1.875!
        Me.Label45.Height = 0.2!
        Me.Label44.Name = "Label44"
        Me.Label44.Left = 1.875!
        Me.Label44.Top = 4.8!
        Me.Label44.Width = 1.875!
        Me.Label44.Height = 0.2!
        Me.lblPayeeName.Name = "lblPayeeName"
        Me.lblPayeeName.Left = 3.75!
        Me.lblPayeeName.Top = 4.8!
        Me.lblPayeeName.Width = 1.875!
        Me.lblPayeeName.Height = 0.2!
        Me.Line36.Name = "Line36"
        Me.Line36.X1 = 5.625!
        Me.Line36.X2 = 7.5!
        Me.Line36.Y1 = 4.8!
        Me.Line36.Y2 = 4.8!
        Me.Label2.Name = "Label2"
        Me.Label2.Left = 0.0!
        Me.Label2.Top = 5.0!
        Me.Label2.Width = 1.875!
        Me.Label2.Height = 0.2!
        Me.Line37.Name = "Line37"
        Me.Line37.X1 = 1.875!
        Me.Line37.X2 = 3.75!
        Me.Line37.Y1 = 5.0!
        Me.Line37.Y2 = 5.0!
        Me.lblAuthorizedName.Name = "lblAuthorizedName"
        Me.lblAuthorizedName.Left = 3.75!
        Me.lblAuthorizedName.Top = 5.0!
        Me.lblAuthorizedName.Width = 1.875!
        Me.lblAuthorizedName.Height = 0.2!
        Me.Label19.Name = "Label19"
        Me.Label19.Left = 5.625!
        Me.Label19.Top = 5.0!
        Me.Label19.Width = 1.875!
        Me.Label19.Height = 0.2!
        Me.lblPrintDateReceipt.Name = "lblPrintDateReceipt"
        Me.lblPrintDateReceipt.Left = 0.0!
        Me.lblPrintDateReceipt.Top = 5.2!
        Me.lblPrintDateReceipt.Width = 1.875!
        Me.lblPrintDateReceipt.Height = 0.2!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 1.875!
        Me.Line4.X2 = 3.75!
        Me.Line4.Y1 = 5.2!
        Me.Line4.Y2 = 5.2!
        Me.Label33.Name = "Label33"
        Me.Label33.Left = 3.75!
        Me.Label33.Top = 5.2!
        Me.Label33.Width = 1.875!
        Me.Label33.Height = 0.2!
        Me.Label42.Name = "Label42"
        Me.Label42.Left = 5.625!
        Me.Label42.Top = 5.2!
        Me.Label42.Width = 1.875!
        Me.Label42.Height = 0.2!
        Me.Label43.Name = "Label43"
        Me.Label43.Left = 0.0!
        Me.Label43.Top = 5.4!
        Me.Label43.Width = 1.875!
        Me.Label43.Height = 0.2!
        Me.Line6.Name = "Line6"
        Me.Line6.X1 = 1.875!
        Me.Line6.X2 = 3.75!
        Me.Line6.Y1 = 5.4!
        Me.Line6.Y2 = 5.4!
        Me.Line7.Name = "Line7"
        Me.Line7.X1 = 3.75!
        Me.Line7.X2 = 5.625!
        Me.Line7.Y1 = 5.4!
        Me.Line7.Y2 = 5.4!
        Me.txtReferenceDoc.Name = "txtReferenceDoc"
        Me.txtReferenceDoc.Left = 5.625!
        Me.txtReferenceDoc.Top = 5.4!
        Me.txtReferenceDoc.Width = 1.875!
        Me.txtReferenceDoc.Height = 0.2!
        Me.Line8.Name = "Line8"
        Me.Line8.X1 = 0.0!
        Me.Line8.X2 = 1.875!
        Me.Line8.Y1 = 5.6!
        Me.Line8.Y2 = 5.6!
        Me.chkCreditCard.Name = "chkCreditCard"
        Me.chkCreditCard.Left = 1.875!
        Me.chkCreditCard.Top = 5.6!
        Me.chkCreditCard.Width = 1.875!
        Me.chkCreditCard.Height = 0.2!
        Me.Line9.Name = "Line9"
        Me.Line9.X1 = 3.75!
        Me.Line9.X2 = 5.625!
        Me.Line9.Y1 = 5.6!
        Me.Line9.Y2 = 5.6!
        Me.picAuthorized.Name = "picAuthorized"
        Me.picAuthorized.Left = 5.625!
        Me.picAuthorized.Top = 5.6!
        Me.picAuthorized.Width = 1.875!
        Me.picAuthorized.Height = 0.2!
        Me.picPayee.Name = "picPayee"
        Me.picPayee.Left = 0.0!
        Me.picPayee.Top = 5.8!
        Me.picPayee.Width = 1.875!
        Me.picPayee.Height = 0.2!
        Me.Label1.Name = "Label1"
        Me.Label1.Left = 1.875!
        Me.Label1.Top = 5.8!
        Me.Label1.Width = 1.875!
        Me.Label1.Height = 0.2!
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.Left = 3.75!
        Me.txtCondition.Top = 5.8!
        Me.txtCondition.Width = 1.875!
        Me.txtCondition.Height = 0.2!
        Me.txtInvoiceID.Name = "txtInvoiceID"
        Me.txtInvoiceID.Left = 5.625!
        Me.txtInvoiceID.Top = 5.8!
        Me.txtInvoiceID.Width = 1.875!
        Me.txtInvoiceID.Height = 0.2!
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Left = 0.0!
        Me.TitleLabel.Top = 6.0!
        Me.TitleLabel.Width = 1.875!
        Me.TitleLabel.Height = 0.2!
        Me.CompanyNameTextBox.Name = "CompanyNameTextBox"
        Me.CompanyNameTextBox.Left = 1.875!
        Me.CompanyNameTextBox.Top = 6.0!
        Me.CompanyNameTextBox.Width = 1.875!
        Me.CompanyNameTextBox.Height = 0.2!
        Me.SubtitleTextBox.Name = "SubtitleTextBox"
        Me.SubtitleTextBox.Left = 3.75!
        Me.SubtitleTextBox.Top = 6.0!
        Me.SubtitleTextBox.Width = 1.875!
        Me.SubtitleTextBox.Height = 0.2!
        Me.DateTextBox.Name = "DateTextBox"
        Me.DateTextBox.Left = 5.625!
        Me.DateTextBox.Top = 6.0!
        Me.DateTextBox.Width = 1.875!
        Me.DateTextBox.Height = 0.2!
        Me.LogoPicture.Name = "LogoPicture"
        Me.LogoPicture.Left = 0.0!
        Me.LogoPicture.Top = 6.2!
        Me.LogoPicture.Width = 1.875!
        Me.LogoPicture.Height = 0.2!
        Me.FieldLabel1.Name = "FieldLabel1"
        Me.FieldLabel1.Left = 1.875!
        Me.FieldLabel1.Top = 6.2!
        Me.FieldLabel1.Width = 1.875!
        Me.FieldLabel1.Height = 0.2!
        Me.FieldLabel2.Name = "FieldLabel2"
        Me.FieldLabel2.Left = 3.75!
        Me.FieldLabel2.Top = 6.2!
        Me.FieldLabel2.Width = 1.875!
        Me.FieldLabel2.Height = 0.2!
        Me.ValueTextBox1.Name = "ValueTextBox1"
        Me.ValueTextBox1.Left = 5.625!
        Me.ValueTextBox1.Top = 6.2!
        Me.ValueTextBox1.Width = 1.875!
        Me.ValueTextBox1.Height = 0.2!
        Me.ValueTextBox2.Name = "ValueTextBox2"
        Me.ValueTextBox2.Left = 0.0!
        Me.ValueTextBox2.Top = 6.4!
        Me.ValueTextBox2.Width = 1.875!
        Me.ValueTextBox2.Height = 0.2!
        Me.ValueTextBox3.Name = "ValueTextBox3"
        Me.ValueTextBox3.Left = 1.875!
        Me.ValueTextBox3.Top = 6.4!
        Me.ValueTextBox3.Width = 1.875!
        Me.ValueTextBox3.Height = 0.2!
        Me.ValueTextBox4.Name = "ValueTextBox4"
        Me.ValueTextBox4.Left = 3.75!
        Me.ValueTextBox4.Top = 6.4!
        Me.ValueTextBox4.Width = 1.875!
        Me.ValueTextBox4.Height = 0.2!
        Me.ValueTextBox5.Name = "ValueTextBox5"
        Me.ValueTextBox5.Left = 5.625!
        Me.ValueTextBox5.Top = 6.4!
        Me.ValueTextBox5.Width = 1.875!
        Me.ValueTextBox5.Height = 0.2!
        Me.ValueTextBox6.Name = "ValueTextBox6"
        Me.ValueTextBox6.Left = 0.0!
        Me.ValueTextBox6.Top = 6.6!
        Me.ValueTextBox6.Width = 1.875!
        Me.ValueTextBox6.Height = 0.2!
        Me.BorderShape1.Name = "BorderShape1"
        Me.BorderShape1.Left = 1.875!
        Me.BorderShape1.Top = 6.6!
        Me.BorderShape1.Width = 1.875!
        Me.BorderShape1.Height = 0.2!
        Me.ValueTextBox7.Name = "ValueTextBox7"
        Me.ValueTextBox7.Left = 3.75!
        Me.ValueTextBox7.Top = 6.6!
        Me.ValueTextBox7.Width = 1.875!
        Me.ValueTextBox7.Height = 0.2!
        Me.BorderShape2.Name = "BorderShape2"
        Me.BorderShape2.Left = 5.625!
        Me.BorderShape2.Top = 6.6!
        Me.BorderShape2.Width = 1.875!
        Me.BorderShape2.Height = 0.2!
        Me.FieldLabel3.Name = "FieldLabel3"
        Me.FieldLabel3.Left = 0.0!
        Me.FieldLabel3.Top = 6.8!
        Me.FieldLabel3.Width = 1.875!
        Me.FieldLabel3.Height = 0.2!
        Me.FieldLabel4.Name = "FieldLabel4"
        Me.FieldLabel4.Left = 1.875!
        Me.FieldLabel4.Top = 6.8!
        Me.FieldLabel4.Width = 1.875!
        Me.FieldLabel4.Height = 0.2!
        Me.FieldLabel5.Name = "FieldLabel5"
        Me.FieldLabel5.Left = 3.75!
        Me.FieldLabel5.Top = 6.8!
        Me.FieldLabel5.Width = 1.875!
        Me.FieldLabel5.Height = 0.2!
        Me.ValueTextBox8.Name = "ValueTextBox8"
        Me.ValueTextBox8.Left = 5.625!
        Me.ValueTextBox8.Top = 6.8!
        Me.ValueTextBox8.Width = 1.875!
        Me.ValueTextBox8.Height = 0.2!
        Me.FieldLabel6.Name = "FieldLabel6"
        Me.FieldLabel6.Left = 0.0!
        Me.FieldLabel6.Top = 7.0!
        Me.FieldLabel6.Width = 1.875!
        Me.FieldLabel6.Height = 0.2!
        Me.ValueTextBox9.Name = "ValueTextBox9"
        Me.ValueTextBox9.Left = 1.875!
        Me.ValueTextBox9.Top = 7.0!
        Me.ValueTextBox9.Width = 1.875!
        Me.ValueTextBox9.Height = 0.2!
        Me.FieldLabel7.Name = "FieldLabel7"
        Me.FieldLabel7.Left = 3.75!
        Me.FieldLabel7.Top = 7.0!
        Me.FieldLabel7.Width = 1.875!
        Me.FieldLabel7.Height = 0.2!
        Me.ValueTextBox10.Name = "ValueTextBox10"
        Me.ValueTextBox10.Left = 5.625!
        Me.ValueTextBox10.Top = 7.0!
        Me.ValueTextBox10.Width = 1.875!
        Me.ValueTextBox10.Height = 0.2!
        Me.BorderShape3.Name = "BorderShape3"
        Me.BorderShape3.Left = 0.0!
        Me.BorderShape3.Top = 7.2!
        Me.BorderShape3.Width = 1.875!
        Me.BorderShape3.Height = 0.2!
        Me.FieldLabel8.Name = "FieldLabel8"
        Me.FieldLabel8.Left = 1.875!
        Me.FieldLabel8.Top = 7.2!
        Me.FieldLabel8.Width = 1.875!
        Me.FieldLabel8.Height = 0.2!
        Me.FieldLabel9.Name = "FieldLabel9"
        Me.FieldLabel9.Left = 3.75!
        Me.FieldLabel9.Top = 7.2!
        Me.FieldLabel9.Width = 1.875!
        Me.FieldLabel9.Height = 0.2!
        Me.ValueTextBox11.Name = "ValueTextBox11"
        Me.ValueTextBox11.Left = 5.625!
        Me.ValueTextBox11.Top = 7.2!
        Me.ValueTextBox11.Width = 1.875!
        Me.ValueTextBox11.Height = 0.2!
        Me.FieldLabel10.Name = "FieldLabel10"
        Me.FieldLabel10.Left = 0.0!
        Me.FieldLabel10.Top = 7.4!
        Me.FieldLabel10.Width = 1.875!
        Me.FieldLabel10.Height = 0.2!
        Me.FieldLabel11.Name = "FieldLabel11"
        Me.FieldLabel11.Left = 1.875!
        Me.FieldLabel11.Top = 7.4!
        Me.FieldLabel11.Width = 1.875!
        Me.FieldLabel11.Height = 0.2!
        Me.FieldLabel12.Name = "FieldLabel12"
        Me.FieldLabel12.Left = 3.75!
        Me.FieldLabel12.Top = 7.4!
        Me.FieldLabel12.Width = 1.875!
        Me.FieldLabel12.Height = 0.2!
        Me.FieldLabel13.Name = "FieldLabel13"
        Me.FieldLabel13.Left = 5.625!
        Me.FieldLabel13.Top = 7.4!
        Me.FieldLabel13.Width = 1.875!
        Me.FieldLabel13.Height = 0.2!
        Me.FieldLabel14.Name = "FieldLabel14"
        Me.FieldLabel14.Left = 0.0!
        Me.FieldLabel14.Top = 7.6!
        Me.FieldLabel14.Width = 1.875!
        Me.FieldLabel14.Height = 0.2!
        Me.ValueTextBox12.Name = "ValueTextBox12"
        Me.ValueTextBox12.Left = 1.875!
        Me.ValueTextBox12.Top = 7.6!
        Me.ValueTextBox12.Width = 1.875!
        Me.ValueTextBox12.Height = 0.2!
        Me.FieldLabel15.Name = "FieldLabel15"
        Me.FieldLabel15.Left = 3.75!
        Me.FieldLabel15.Top = 7.6!
        Me.FieldLabel15.Width = 1.875!
        Me.FieldLabel15.Height = 0.2!
        Me.ValueTextBox13.Name = "ValueTextBox13"
        Me.ValueTextBox13.Left = 5.625!
        Me.ValueTextBox13.Top = 7.6!
        Me.ValueTextBox13.Width = 1.875!
        Me.ValueTextBox13.Height = 0.2!
        Me.FieldLabel16.Name = "FieldLabel16"
        Me.FieldLabel16.Left = 0.0!
        Me.FieldLabel16.Top = 7.8!
        Me.FieldLabel16.Width = 1.875!
        Me.FieldLabel16.Height = 0.2!
        Me.FieldLabel17.Name = "FieldLabel17"
        Me.FieldLabel17.Left = 1.875!
        Me.FieldLabel17.Top = 7.8!
        Me.FieldLabel17.Width = 1.875!
        Me.FieldLabel17.Height = 0.2!
        Me.FieldLabel18.Name = "FieldLabel18"
        Me.FieldLabel18.Left = 3.75!
        Me.FieldLabel18.Top = 7.8!
        Me.FieldLabel18.Width = 1.875!
        Me.FieldLabel18.Height = 0.2!
        Me.FieldLabel19.Name = "FieldLabel19"
        Me.FieldLabel19.Left = 5.625!
        Me.FieldLabel19.Top = 7.8!
        Me.FieldLabel19.Width = 1.875!
        Me.FieldLabel19.Height = 0.2!
        Me.ValueTextBox14.Name = "ValueTextBox14"
        Me.ValueTextBox14.Left = 0.0!
        Me.ValueTextBox14.Top = 8.0!
        Me.ValueTextBox14.Width = 1.875!
        Me.ValueTextBox14.Height = 0.2!
        Me.FieldLabel20.Name = "FieldLabel20"
        Me.FieldLabel20.Left = 1.875!
        Me.FieldLabel20.Top = 8.0!
        Me.FieldLabel20.Width = 1.875!
        Me.FieldLabel20.Height = 0.2!
        Me.ValueTextBox15.Name = "ValueTextBox15"
        Me.ValueTextBox15.Left = 3.75!
        Me.ValueTextBox15.Top = 8.0!
        Me.ValueTextBox15.Width = 1.875!
        Me.ValueTextBox15.Height = 0.2!
        Me.FieldLabel21.Name = "FieldLabel21"
        Me.FieldLabel21.Left = 5.625!
        Me.FieldLabel21.Top = 8.0!
        Me.FieldLabel21.Width = 1.875!
        Me.FieldLabel21.Height = 0.2!
        Me.FieldLabel22.Name = "FieldLabel22"
        Me.FieldLabel22.Left = 0.0!
        Me.FieldLabel22.Top = 8.2!
        Me.FieldLabel22.Width = 1.875!
        Me.FieldLabel22.Height = 0.2!
        Me.FieldLabel23.Name = "FieldLabel23"
        Me.FieldLabel23.Left = 1.875!
        Me.FieldLabel23.Top = 8.2!
        Me.FieldLabel23.Width = 1.875!
        Me.FieldLabel23.Height = 0.2!
        Me.FieldLabel24.Name = "FieldLabel24"
        Me.FieldLabel24.Left = 3.75!
        Me.FieldLabel24.Top = 8.2!
        Me.FieldLabel24.Width = 1.875!
        Me.FieldLabel24.Height = 0.2!
        Me.FieldLabel25.Name = "FieldLabel25"
        Me.FieldLabel25.Left = 5.625!
        Me.FieldLabel25.Top = 8.2!
        Me.FieldLabel25.Width = 1.875!
        Me.FieldLabel25.Height = 0.2!
        Me.FieldLabel26.Name = "FieldLabel26"
        Me.FieldLabel26.Left = 0.0!
        Me.FieldLabel26.Top = 8.4!
        Me.FieldLabel26.Width = 1.875!
        Me.FieldLabel26.Height = 0.2!
        Me.FieldLabel27.Name = "FieldLabel27"
        Me.FieldLabel27.Left = 1.875!
        Me.FieldLabel27.Top = 8.4!
        Me.FieldLabel27.Width = 1.875!
        Me.FieldLabel27.Height = 0.2!
        Me.FieldLabel28.Name = "FieldLabel28"
        Me.FieldLabel28.Left = 3.75!
        Me.FieldLabel28.Top = 8.4!
        Me.FieldLabel28.Width = 1.875!
        Me.FieldLabel28.Height = 0.2!
        Me.TaxSummaryBox.Name = "TaxSummaryBox"
        Me.TaxSummaryBox.Left = 5.625!
        Me.TaxSummaryBox.Top = 8.4!
        Me.TaxSummaryBox.Width = 1.875!
        Me.TaxSummaryBox.Height = 0.2!
        Me.FieldLabel29.Name = "FieldLabel29"
        Me.FieldLabel29.Left = 0.0!
        Me.FieldLabel29.Top = 8.6!
        Me.FieldLabel29.Width = 1.875!
        Me.FieldLabel29.Height = 0.2!
        Me.DividerLine.Name = "DividerLine"
        Me.DividerLine.X1 = 1.875!
        Me.DividerLine.X2 = 3.75!
        Me.DividerLine.Y1 = 8.6!
        Me.DividerLine.Y2 = 8.6!
        Me.ValueTextBox16.Name = "ValueTextBox16"
        Me.ValueTextBox16.Left = 3.75!
        Me.ValueTextBox16.Top = 8.6!
        Me.ValueTextBox16.Width = 1.875!
        Me.ValueTextBox16.Height = 0.2!
        Me.ValueTextBox17.Name = "ValueTextBox17"
        Me.ValueTextBox17.Left = 5.625!
        Me.ValueTextBox17.Top = 8.6!
        Me.ValueTextBox17.Width = 1.875!
        Me.ValueTextBox17.Height = 0.2!
        Me.ValueTextBox18.Name = "ValueTextBox18"
        Me.ValueTextBox18.Left = 0.0!
        Me.ValueTextBox18.Top = 8.8!
        Me.ValueTextBox18.Width = 1.875!
        Me.ValueTextBox18.Height = 0.2!
        Me.FieldLabel30.Name = "FieldLabel30"
        Me.FieldLabel30.Left = 1.875!
        Me.FieldLabel30.Top = 8.8!
        Me.FieldLabel30.Width = 1.875!
        Me.FieldLabel30.Height = 0.2!
        Me.FieldLabel31.Name = "FieldLabel31"
        Me.FieldLabel31.Left = 3.75!
        Me.FieldLabel31.Top = 8.8!
        Me.FieldLabel31.Width = 1.875!
        Me.FieldLabel31.Height = 0.2!
        Me.ValueTextBox19.Name = "ValueTextBox19"
        Me.ValueTextBox19.Left = 5.625!
        Me.ValueTextBox19.Top = 8.8!
        Me.ValueTextBox19.Width = 1.875!
        Me.ValueTextBox19.Height = 0.2!
        Me.ValueTextBox20.Name = "ValueTextBox20"
        Me.ValueTextBox20.Left = 0.0!
        Me.ValueTextBox20.Top = 9.0!
        Me.ValueTextBox20.Width = 1.875!
        Me.ValueTextBox20.Height = 0.2!
        Me.FieldLabel32.Name = "FieldLabel32"
        Me.FieldLabel32.Left = 1.875!
        Me.FieldLabel32.Top = 9.0!
        Me.FieldLabel32.Width = 1.875!
        Me.FieldLabel32.Height = 0.2!
        Me.ValueTextBox21.Name = "ValueTextBox21"
        Me.ValueTextBox21.Left = 3.75!
        Me.ValueTextBox21.Top = 9.0!
        Me.ValueTextBox21.Width = 1.875!
        Me.ValueTextBox21.Height = 0.2!
        Me.FieldLabel33.Name = "FieldLabel33"
        Me.FieldLabel33.Left = 5.625!
        Me.FieldLabel33.Top = 9.0!
        Me.FieldLabel33.Width = 1.875!
        Me.FieldLabel33.Height = 0.2!
        Me.ReceiptLabel01.Name = "ReceiptLabel01"
        Me.ReceiptLabel01.Left = 0.0!
        Me.ReceiptLabel01.Top = 9.2!
        Me.ReceiptLabel01.Width = 1.875!
        Me.ReceiptLabel01.Height = 0.2!
        Me.ReceiptTextBox01.Name = "ReceiptTextBox01"
        Me.ReceiptTextBox01.Left = 1.875!
        Me.ReceiptTextBox01.Top = 9.2!
        Me.ReceiptTextBox01.Width = 1.875!
        Me.ReceiptTextBox01.Height = 0.2!
        Me.ReceiptTextBox02.Name = "ReceiptTextBox02"
        Me.ReceiptTextBox02.Left = 3.75!
        Me.ReceiptTextBox02.Top = 9.2!
        Me.ReceiptTextBox02.Width = 1.875!
        Me.ReceiptTextBox02.Height = 0.2!
        Me.ReceiptLine01.Name = "ReceiptLine01"
        Me.ReceiptLine01.X1 = 5.625!
        Me.ReceiptLine01.X2 = 7.5!
        Me.ReceiptLine01.Y1 = 9.2!
        Me.ReceiptLine01.Y2 = 9.2!
        Me.ReceiptLabel02.Name = "ReceiptLabel02"
        Me.ReceiptLabel02.Left = 0.0!
        Me.ReceiptLabel02.Top = 9.4!
        Me.ReceiptLabel02.Width = 1.875!
        Me.ReceiptLabel02.Height = 0.2!
        Me.ReceiptLabel03.Name = "ReceiptLabel03"
        Me.ReceiptLabel03.Left = 1.875!
        Me.ReceiptLabel03.Top = 9.4!
        Me.ReceiptLabel03.Width = 1.875!
        Me.ReceiptLabel03.Height = 0.2!
        Me.ReceiptLine02.Name = "ReceiptLine02"
        Me.ReceiptLine02.X1 = 3.75!
        Me.ReceiptLine02.X2 = 5.625!
        Me.ReceiptLine02.Y1 = 9.4!
        Me.ReceiptLine02.Y2 = 9.4!
        Me.ReceiptLabel04.Name = "ReceiptLabel04"
        Me.ReceiptLabel04.Left = 5.625!
        Me.ReceiptLabel04.Top = 9.4!
        Me.ReceiptLabel04.Width = 1.875!
        Me.ReceiptLabel04.Height = 0.2!
        Me.ReceiptLabel05.Name = "ReceiptLabel05"
        Me.ReceiptLabel05.Left = 0.0!
        Me.ReceiptLabel05.Top = 9.6!
        Me.ReceiptLabel05.Width = 1.875!
        Me.ReceiptLabel05.Height = 0.2!
        Me.ReceiptTextBox03.Name = "ReceiptTextBox03"
        Me.ReceiptTextBox03.Left = 1.875!
        Me.ReceiptTextBox03.Top = 9.6!
        Me.ReceiptTextBox03.Width = 1.875!
        Me.ReceiptTextBox03.Height = 0.2!
        Me.ReceiptLine03.Name = "ReceiptLine03"
        Me.ReceiptLine03.X1 = 3.75!
        Me.ReceiptLine03.X2 = 5.625!
        Me.ReceiptLine03.Y1 = 9.6!
        Me.ReceiptLine03.Y2 = 9.6!
        Me.ReceiptLabel06.Name = "ReceiptLabel06"
        Me.ReceiptLabel06.Left = 5.625!
        Me.ReceiptLabel06.Top = 9.6!
        Me.ReceiptLabel06.Width = 1.875!
        Me.ReceiptLabel06.Height = 0.2!
        Me.ReceiptLabel07.Name = "ReceiptLabel07"
        Me.ReceiptLabel07.Left = 0.0!
        Me.ReceiptLabel07.Top = 9.8!
        Me.ReceiptLabel07.Width = 1.875!
        Me.ReceiptLabel07.Height = 0.2!
        Me.ReceiptCheckBox01.Name = "ReceiptCheckBox01"
        Me.ReceiptCheckBox01.Left = 1.875!
        Me.ReceiptCheckBox01.Top = 9.8!
        Me.ReceiptCheckBox01.Width = 1.875!
        Me.ReceiptCheckBox01.Height = 0.2!
        Me.ReceiptCheckBox02.Name = "ReceiptCheckBox02"
        Me.ReceiptCheckBox02.Left = 3.75!
        Me.ReceiptCheckBox02.Top = 9.8!
        Me.ReceiptCheckBox02.Width = 1.875!
        Me.ReceiptCheckBox02.Height = 0.2!
        Me.ReceiptCheckBox03.Name = "ReceiptCheckBox03"
        Me.ReceiptCheckBox03.Left = 5.625!
        Me.ReceiptCheckBox03.Top = 9.8!
        Me.ReceiptCheckBox03.Width = 1.875!
        Me.ReceiptCheckBox03.Height = 0.2!
        Me.ReceiptLabel08.Name = "ReceiptLabel08"
        Me.ReceiptLabel08.Left = 0.0!
        Me.ReceiptLabel08.Top = 10.0!
        Me.ReceiptLabel08.Width = 1.875!
        Me.ReceiptLabel08.Height = 0.2!
        Me.ReceiptCrossLine01.Name = "ReceiptCrossLine01"
        Me.ReceiptCrossLine01.Left = 1.875!
        Me.ReceiptCrossLine01.Top = 10.0!
        Me.ReceiptCrossLine01.Width = 1.875!
        Me.ReceiptCrossLine01.Height = 0.2!
        Me.ReceiptCrossLine02.Name = "ReceiptCrossLine02"
        Me.ReceiptCrossLine02.Left = 3.75!
        Me.ReceiptCrossLine02.Top = 10.0!
        Me.ReceiptCrossLine02.Width = 1.875!
        Me.ReceiptCrossLine02.Height = 0.2!
        Me.ReceiptCrossLine03.Name = "ReceiptCrossLine03"
        Me.ReceiptCrossLine03.Left = 5.625!
        Me.ReceiptCrossLine03.Top = 10.0!
        Me.ReceiptCrossLine03.Width = 1.875!
        Me.ReceiptCrossLine03.Height = 0.2!
        Me.ReceiptCrossLine04.Name = "ReceiptCrossLine04"
        Me.ReceiptCrossLine04.Left = 0.0!
        Me.ReceiptCrossLine04.Top = 10.2!
        Me.ReceiptCrossLine04.Width = 1.875!
        Me.ReceiptCrossLine04.Height = 0.2!
        Me.ReceiptCrossLine05.Name = "ReceiptCrossLine05"
        Me.ReceiptCrossLine05.Left = 1.875!
        Me.ReceiptCrossLine05.Top = 10.2!
        Me.ReceiptCrossLine05.Width = 1.875!
        Me.ReceiptCrossLine05.Height = 0.2!
        Me.ReceiptCrossLine06.Name = "ReceiptCrossLine06"
        Me.ReceiptCrossLine06.Left = 3.75!
        Me.ReceiptCrossLine06.Top = 10.2!
        Me.ReceiptCrossLine06.Width = 1.875!
        Me.ReceiptCrossLine06.Height = 0.2!
        Me.ReceiptTextBox04.Name = "ReceiptTextBox04"
        Me.ReceiptTextBox04.Left = 5.625!
        Me.ReceiptTextBox04.Top = 10.2!
        Me.ReceiptTextBox04.Width = 1.875!
        Me.ReceiptTextBox04.Height = 0.2!
        Me.ReceiptTextBox05.Name = "ReceiptTextBox05"
        Me.ReceiptTextBox05.Left = 0.0!
        Me.ReceiptTextBox05.Top = 10.4!
        Me.ReceiptTextBox05.Width = 1.875!
        Me.ReceiptTextBox05.Height = 0.2!
        Me.ReceiptLine04.Name = "ReceiptLine04"
        Me.ReceiptLine04.X1 = 1.875!
        Me.ReceiptLine04.X2 = 3.75!
        Me.ReceiptLine04.Y1 = 10.4!
        Me.ReceiptLine04.Y2 = 10.4!
        Me.ReceiptLabel09.Name = "ReceiptLabel09"
        Me.ReceiptLabel09.Left = 3.75!
        Me.ReceiptLabel09.Top = 10.4!
        Me.ReceiptLabel09.Width = 1.875!
        Me.ReceiptLabel09.Height = 0.2!
        Me.ReceiptTextBox06.Name = "ReceiptTextBox06"
        Me.ReceiptTextBox06.Left = 5.625!
        Me.ReceiptTextBox06.Top = 10.4!
        Me.ReceiptTextBox06.Width = 1.875!
        Me.ReceiptTextBox06.Height = 0.2!
        Me.ReceiptLine05.Name = "ReceiptLine05"
        Me.ReceiptLine05.X1 = 0.0!
        Me.ReceiptLine05.X2 = 1.875!
        Me.ReceiptLine05.Y1 = 10.6!
        Me.ReceiptLine05.Y2 = 10.6!
        Me.ReceiptLabel10.Name = "ReceiptLabel10"
        Me.ReceiptLabel10.Left = 1.875!
        Me.ReceiptLabel10.Top = 10.6!
        Me.ReceiptLabel10.Width = 1.875!
        Me.ReceiptLabel10.Height = 0.2!
        Me.ReceiptLine06.Name = "ReceiptLine06"
        Me.ReceiptLine06.X1 = 3.75!
        Me.ReceiptLine06.X2 = 5.625!
        Me.ReceiptLine06.Y1 = 10.6!
        Me.ReceiptLine06.Y2 = 10.6!
        Me.ReceiptLabel11.Name = "ReceiptLabel11"
        Me.ReceiptLabel11.Left = 5.625!
        Me.ReceiptLabel11.Top = 10.6!
        Me.ReceiptLabel11.Width = 1.875!
        Me.ReceiptLabel11.Height = 0.2!
        Me.ReceiptTextBox07.Name = "ReceiptTextBox07"
        Me.ReceiptTextBox07.Left = 0.0!
        Me.ReceiptTextBox07.Top = 10.8!
        Me.ReceiptTextBox07.Width = 1.875!
        Me.ReceiptTextBox07.Height = 0.2!
        Me.ReceiptLine07.Name = "ReceiptLine07"
        Me.ReceiptLine07.X1 = 1.875!
        Me.ReceiptLine07.X2 = 3.75!
        Me.ReceiptLine07.Y1 = 10.8!
        Me.ReceiptLine07.Y2 = 10.8!
        Me.ReceiptLine08.Name = "ReceiptLine08"
        Me.ReceiptLine08.X1 = 3.75!
        Me.ReceiptLine08.X2 = 5.625!
        Me.ReceiptLine08.Y1 = 10.8!
        Me.ReceiptLine08.Y2 = 10.8!
        Me.ReceiptBarcode01.Name = "ReceiptBarcode01"
        Me.ReceiptBarcode01.Left = 5.625!
        Me.ReceiptBarcode01.Top = 10.8!
        Me.ReceiptBarcode01.Width = 1.875!
        Me.ReceiptBarcode01.Height = 0.2!
        Me.ReceiptReportInfo.Name = "ReceiptReportInfo"
        Me.ReceiptReportInfo.Left = 0.0!
        Me.ReceiptReportInfo.Top = 11.0!
        Me.ReceiptReportInfo.Width = 1.875!
        Me.ReceiptReportInfo.Height = 0.2!
        Me.ReceiptLine09.Name = "ReceiptLine09"
        Me.ReceiptLine09.X1 = 1.875!
        Me.ReceiptLine09.X2 = 3.75!
        Me.ReceiptLine09.Y1 = 11.0!
        Me.ReceiptLine09.Y2 = 11.0!
        Me.ReceiptLabel12.Name = "ReceiptLabel12"
        Me.ReceiptLabel12.Left = 3.75!
        Me.ReceiptLabel12.Top = 11.0!
        Me.ReceiptLabel12.Width = 1.875!
        Me.ReceiptLabel12.Height = 0.2!
        Me.ReceiptLabel13.Name = "ReceiptLabel13"
        Me.ReceiptLabel13.Left = 5.625!
        Me.ReceiptLabel13.Top = 11.0!
        Me.ReceiptLabel13.Width = 1.875!
        Me.ReceiptLabel13.Height = 0.2!
        Me.ReceiptLabel14.Name = "ReceiptLabel14"
        Me.ReceiptLabel14.Left = 0.0!
        Me.ReceiptLabel14.Top = 11.2!
        Me.ReceiptLabel14.Width = 1.875!
        Me.ReceiptLabel14.Height = 0.2!
        Me.ReceiptLabel15.Name = "ReceiptLabel15"
        Me.ReceiptLabel15.Left = 1.875!
        Me.ReceiptLabel15.Top = 11.2!
        Me.ReceiptLabel15.Width = 1.875!
        Me.ReceiptLabel15.Height = 0.2!
        Me.ReceiptLine10.Name = "ReceiptLine10"
        Me.ReceiptLine10.X1 = 3.75!
        Me.ReceiptLine10.X2 = 5.625!
        Me.ReceiptLine10.Y1 = 11.2!
        Me.ReceiptLine10.Y2 = 11.2!
        Me.ReceiptLabel16.Name = "ReceiptLabel16"
        Me.ReceiptLabel16.Left = 5.625!
        Me.ReceiptLabel16.Top = 11.2!
        Me.ReceiptLabel16.Width = 1.875!
        Me.ReceiptLabel16.Height = 0.2!
        Me.ReceiptLine11.Name = "ReceiptLine11"
        Me.ReceiptLine11.X1 = 0.0!
        Me.ReceiptLine11.X2 = 1.875!
        Me.ReceiptLine11.Y1 = 11.4!
        Me.ReceiptLine11.Y2 = 11.4!
        Me.ReceiptLabel17.Name = "ReceiptLabel17"
        Me.ReceiptLabel17.Left = 1.875!
        Me.ReceiptLabel17.Top = 11.4!
        Me.ReceiptLabel17.Width = 1.875!
        Me.ReceiptLabel17.Height = 0.2!
        Me.ReceiptLabel18.Name = "ReceiptLabel18"
        Me.ReceiptLabel18.Left = 3.75!
        Me.ReceiptLabel18.Top = 11.4!
        Me.ReceiptLabel18.Width = 1.875!
        Me.ReceiptLabel18.Height = 0.2!
        Me.ReceiptLabel19.Name = "ReceiptLabel19"
        Me.ReceiptLabel19.Left = 5.625!
        Me.ReceiptLabel19.Top = 11.4!
        Me.ReceiptLabel19.Width = 1.875!
        Me.ReceiptLabel19.Height = 0.2!
        Me.ReceiptLine12.Name = "ReceiptLine12"
        Me.ReceiptLine12.X1 = 0.0!
        Me.ReceiptLine12.X2 = 1.875!
        Me.ReceiptLine12.Y1 = 11.6!
        Me.ReceiptLine12.Y2 = 11.6!
        Me.ReceiptLabel20.Name = "ReceiptLabel20"
        Me.ReceiptLabel20.Left = 1.875!
        Me.ReceiptLabel20.Top = 11.6!
        Me.ReceiptLabel20.Width = 1.875!
        Me.ReceiptLabel20.Height = 0.2!
        Me.ReceiptLabel21.Name = "ReceiptLabel21"
        Me.ReceiptLabel21.Left = 3.75!
        Me.ReceiptLabel21.Top = 11.6!
        Me.ReceiptLabel21.Width = 1.875!
        Me.ReceiptLabel21.Height = 0.2!
        Me.ReceiptLabel22.Name = "ReceiptLabel22"
        Me.ReceiptLabel22.Left = 5.625!
        Me.ReceiptLabel22.Top = 11.6!
        Me.ReceiptLabel22.Width = 1.875!
        Me.ReceiptLabel22.Height = 0.2!
        Me.ReceiptLine13.Name = "ReceiptLine13"
        Me.ReceiptLine13.X1 = 0.0!
        Me.ReceiptLine13.X2 = 1.875!
        Me.ReceiptLine13.Y1 = 11.8!
        Me.ReceiptLine13.Y2 = 11.8!
        Me.ReceiptLine14.Name = "ReceiptLine14"
        Me.ReceiptLine14.X1 = 1.875!
        Me.ReceiptLine14.X2 = 3.75!
        Me.ReceiptLine14.Y1 = 11.8!
        Me.ReceiptLine14.Y2 = 11.8!
        Me.ReceiptTextBox08.Name = "ReceiptTextBox08"
        Me.ReceiptTextBox08.Left = 3.75!
        Me.ReceiptTextBox08.Top = 11.8!
        Me.ReceiptTextBox08.Width = 1.875!
        Me.ReceiptTextBox08.Height = 0.2!
        Me.ReceiptLine15.Name = "ReceiptLine15"
        Me.ReceiptLine15.X1 = 5.625!
        Me.ReceiptLine15.X2 = 7.5!
        Me.ReceiptLine15.Y1 = 11.8!
        Me.ReceiptLine15.Y2 = 11.8!
        Me.ReceiptCheckBox04.Name = "ReceiptCheckBox04"
        Me.ReceiptCheckBox04.Left = 0.0!
        Me.ReceiptCheckBox04.Top = 12.0!
        Me.ReceiptCheckBox04.Width = 1.875!
        Me.ReceiptCheckBox04.Height = 0.2!
        Me.ReceiptLine16.Name = "ReceiptLine16"
        Me.ReceiptLine16.X1 = 1.875!
        Me.ReceiptLine16.X2 = 3.75!
        Me.ReceiptLine16.Y1 = 12.0!
        Me.ReceiptLine16.Y2 = 12.0!
        Me.ReceiptPicture01.Name = "ReceiptPicture01"
        Me.ReceiptPicture01.Left = 3.75!
        Me.ReceiptPicture01.Top = 12.0!
        Me.ReceiptPicture01.Width = 1.875!
        Me.ReceiptPicture01.Height = 0.2!
        Me.ReceiptPicture02.Name = "ReceiptPicture02"
        Me.ReceiptPicture02.Left = 5.625!
        Me.ReceiptPicture02.Top = 12.0!
        Me.ReceiptPicture02.Width = 1.875!
        Me.ReceiptPicture02.Height = 0.2!
        Me.ReceiptLabel23.Name = "ReceiptLabel23"
        Me.ReceiptLabel23.Left = 0.0!
        Me.ReceiptLabel23.Top = 12.2!
        Me.ReceiptLabel23.Width = 1.875!
        Me.ReceiptLabel23.Height = 0.2!
        Me.ReceiptTextBox09.Name = "ReceiptTextBox09"
        Me.ReceiptTextBox09.Left = 1.875!
        Me.ReceiptTextBox09.Top = 12.2!
        Me.ReceiptTextBox09.Width = 1.875!
        Me.ReceiptTextBox09.Height = 0.2!
        Me.ReceiptTextBox10.Name = "ReceiptTextBox10"
        Me.ReceiptTextBox10.Left = 3.75!
        Me.ReceiptTextBox10.Top = 12.2!
        Me.ReceiptTextBox10.Width = 1.875!
        Me.ReceiptTextBox10.Height = 0.2!
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Left = 5.625!
        Me.lblClientName.Top = 12.2!
        Me.lblClientName.Width = 1.875!
        Me.lblClientName.Height = 0.2!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Top = 12.4!
        Me.lblCompanyName.Width = 1.875!
        Me.lblCompanyName.Height = 0.2!
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Left = 1.875!
        Me.lblHeader.Top = 12.4!
        Me.lblHeader.Width = 1.875!
        Me.lblHeader.Height = 0.2!
        Me.lblHeaderDate.Name = "lblHeaderDate"
        Me.lblHeaderDate.Left = 3.75!
        Me.lblHeaderDate.Top = 12.4!
        Me.lblHeaderDate.Width = 1.875!
        Me.lblHeaderDate.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 5.625!
        Me.picLogo.Top = 12.4!
        Me.picLogo.Width = 1.875!
        Me.picLogo.Height = 0.2!
        Me.ref1.Name = "ref1"
        Me.ref1.Left = 0.0!
        Me.ref1.Top = 12.6!
        Me.ref1.Width = 1.875!
        Me.ref1.Height = 0.2!
        Me.ref2.Name = "ref2"
        Me.ref2.Left = 1.875!
        Me.ref2.Top = 12.6!
        Me.ref2.Width = 1.875!
        Me.ref2.Height = 0.2!
        Me.txtAccountInfo10.Name = "txtAccountInfo10"
        Me.txtAccountInfo10.Left = 3.75!
        Me.txtAccountInfo10.Top = 12.6!
        Me.txtAccountInfo10.Width = 1.875!
        Me.txtAccountInfo10.Height = 0.2!
        Me.txtAccountInfo11.Name = "txtAccountInfo11"
        Me.txtAccountInfo11.Left = 5.625!
        Me.txtAccountInfo11.Top = 12.6!
        Me.txtAccountInfo11.Width = 1.875!
        Me.txtAccountInfo11.Height = 0.2!
        Me.txtAccountInfo12.Name = "txtAccountInfo12"
        Me.txtAccountInfo12.Left = 0.0!
        Me.txtAccountInfo12.Top = 12.8!
        Me.txtAccountInfo12.Width = 1.875!
        Me.txtAccountInfo12.Height = 0.2!
        Me.txtAccountInfo13.Name = "txtAccountInfo13"
        Me.txtAccountInfo13.Left = 1.875!
        Me.txtAccountInfo13.Top = 12.8!
        Me.txtAccountInfo13.Width = 1.875!
        Me.txtAccountInfo13.Height = 0.2!
        Me.txtAccountInfo14.Name = "txtAccountInfo14"
        Me.txtAccountInfo14.Left = 3.75!
        Me.txtAccountInfo14.Top = 12.8!
        Me.txtAccountInfo14.Width = 1.875!
        Me.txtAccountInfo14.Height = 0.2!
        Me.txtAccountInfo15.Name = "txtAccountInfo15"
        Me.txtAccountInfo15.Left = 5.625!
        Me.txtAccountInfo15.Top = 12.8!
        Me.txtAccountInfo15.Width = 1.875!
        Me.txtAccountInfo15.Height = 0.2!
        Me.txtAccountInfo16.Name = "txtAccountInfo16"
        Me.txtAccountInfo16.Left = 0.0!
        Me.txtAccountInfo16.Top = 13.0!
        Me.txtAccountInfo16.Width = 1.875!
        Me.txtAccountInfo16.Height = 0.2!
        Me.txtAccountInfo17.Name = "txtAccountInfo17"
        Me.txtAccountInfo17.Left = 1.875!
        Me.txtAccountInfo17.Top = 13.0!
        Me.txtAccountInfo17.Width = 1.875!
        Me.txtAccountInfo17.Height = 0.2!
        Me.txtAccountInfo18.Name = "txtAccountInfo18"
        Me.txtAccountInfo18.Left = 3.75!
        Me.txtAccountInfo18.Top = 13.0!
        Me.txtAccountInfo18.Width = 1.875!
        Me.txtAccountInfo18.Height = 0.2!
        Me.txtAccountInfo19.Name = "txtAccountInfo19"
        Me.txtAccountInfo19.Left = 5.625!
        Me.txtAccountInfo19.Top = 13.0!
        Me.txtAccountInfo19.Width = 1.875!
        Me.txtAccountInfo19.Height = 0.2!
        Me.txtAccountInfo2.Name = "txtAccountInfo2"
        Me.txtAccountInfo2.Left = 0.0!
        Me.txtAccountInfo2.Top = 13.2!
        Me.txtAccountInfo2.Width = 1.875!
        Me.txtAccountInfo2.Height = 0.2!
        Me.txtAccountInfo20.Name = "txtAccountInfo20"
        Me.txtAccountInfo20.Left = 1.875!
        Me.txtAccountInfo20.Top = 13.2!
        Me.txtAccountInfo20.Width = 1.875!
        Me.txtAccountInfo20.Height = 0.2!
        Me.txtAccountInfo21.Name = "txtAccountInfo21"
        Me.txtAccountInfo21.Left = 3.75!
        Me.txtAccountInfo21.Top = 13.2!
        Me.txtAccountInfo21.Width = 1.875!
        Me.txtAccountInfo21.Height = 0.2!
        Me.txtAccountInfo22.Name = "txtAccountInfo22"
        Me.txtAccountInfo22.Left = 5.625!
        Me.txtAccountInfo22.Top = 13.2!
        Me.txtAccountInfo22.Width = 1.875!
        Me.txtAccountInfo22.Height = 0.2!
        Me.txtAccountInfo23.Name = "txtAccountInfo23"
        Me.txtAccountInfo23.Left = 0.0!
        Me.txtAccountInfo23.Top = 13.4!
        Me.txtAccountInfo23.Width = 1.875!
        Me.txtAccountInfo23.Height = 0.2!
        Me.txtAccountInfo24.Name = "txtAccountInfo24"
        Me.txtAccountInfo24.Left = 1.875!
        Me.txtAccountInfo24.Top = 13.4!
        Me.txtAccountInfo24.Width = 1.875!
        Me.txtAccountInfo24.Height = 0.2!
        Me.txtAccountInfo25.Name = "txtAccountInfo25"
        Me.txtAccountInfo25.Left = 3.75!
        Me.txtAccountInfo25.Top = 13.4!
        Me.txtAccountInfo25.Width = 1.875!
        Me.txtAccountInfo25.Height = 0.2!
        Me.txtAccountInfo26.Name = "txtAccountInfo26"
        Me.txtAccountInfo26.Left = 5.625!
        Me.txtAccountInfo26.Top = 13.4!
        Me.txtAccountInfo26.Width = 1.875!
        Me.txtAccountInfo26.Height = 0.2!
        Me.txtAccountInfo27.Name = "txtAccountInfo27"
        Me.txtAccountInfo27.Left = 0.0!
        Me.txtAccountInfo27.Top = 13.6!
        Me.txtAccountInfo27.Width = 1.875!
        Me.txtAccountInfo27.Height = 0.2!
        Me.txtAccountInfo28.Name = "txtAccountInfo28"
        Me.txtAccountInfo28.Left = 1.875!
        Me.txtAccountInfo28.Top = 13.6!
        Me.txtAccountInfo28.Width = 1.875!
        Me.txtAccountInfo28.Height = 0.2!
        Me.txtAccountInfo29.Name = "txtAccountInfo29"
        Me.txtAccountInfo29.Left = 3.75!
        Me.txtAccountInfo29.Top = 13.6!
        Me.txtAccountInfo29.Width = 1.875!
        Me.txtAccountInfo29.Height = 0.2!
        Me.txtAccountInfo3.Name = "txtAccountInfo3"
        Me.txtAccountInfo3.Left = 5.625!
        Me.txtAccountInfo3.Top = 13.6!
        Me.txtAccountInfo3.Width = 1.875!
        Me.txtAccountInfo3.Height = 0.2!
        Me.txtAccountInfo30.Name = "txtAccountInfo30"
        Me.txtAccountInfo30.Left = 0.0!
        Me.txtAccountInfo30.Top = 13.8!
        Me.txtAccountInfo30.Width = 1.875!
        Me.txtAccountInfo30.Height = 0.2!
        Me.txtAccountInfo31.Name = "txtAccountInfo31"
        Me.txtAccountInfo31.Left = 1.875!
        Me.txtAccountInfo31.Top = 13.8!
        Me.txtAccountInfo31.Width = 1.875!
        Me.txtAccountInfo31.Height = 0.2!
        Me.txtAccountInfo32.Name = "txtAccountInfo32"
        Me.txtAccountInfo32.Left = 3.75!
        Me.txtAccountInfo32.Top = 13.8!
        Me.txtAccountInfo32.Width = 1.875!
        Me.txtAccountInfo32.Height = 0.2!
        Me.txtAccountInfo33.Name = "txtAccountInfo33"
        Me.txtAccountInfo33.Left = 5.625!
        Me.txtAccountInfo33.Top = 13.8!
        Me.txtAccountInfo33.Width = 1.875!
        Me.txtAccountInfo33.Height = 0.2!
        Me.txtAccountInfo4.Name = "txtAccountInfo4"
        Me.txtAccountInfo4.Left = 0.0!
        Me.txtAccountInfo4.Top = 14.0!
        Me.txtAccountInfo4.Width = 1.875!
        Me.txtAccountInfo4.Height = 0.2!
        Me.txtAccountInfo5.Name = "txtAccountInfo5"
        Me.txtAccountInfo5.Left = 1.875!
        Me.txtAccountInfo5.Top = 14.0!
        Me.txtAccountInfo5.Width = 1.875!
        Me.txtAccountInfo5.Height = 0.2!
        Me.txtAccountInfo6.Name = "txtAccountInfo6"
        Me.txtAccountInfo6.Left = 3.75!
        Me.txtAccountInfo6.Top = 14.0!
        Me.txtAccountInfo6.Width = 1.875!
        Me.txtAccountInfo6.Height = 0.2!
        Me.txtAccountInfo7.Name = "txtAccountInfo7"
        Me.txtAccountInfo7.Left = 5.625!
        Me.txtAccountInfo7.Top = 14.0!
        Me.txtAccountInfo7.Width = 1.875!
        Me.txtAccountInfo7.Height = 0.2!
        Me.txtAccountInfo8.Name = "txtAccountInfo8"
        Me.txtAccountInfo8.Left = 0.0!
        Me.txtAccountInfo8.Top = 14.2!
        Me.txtAccountInfo8.Width = 1.875!
        Me.txtAccountInfo8.Height = 0.2!
        Me.txtAccountInfo9.Name = "txtAccountInfo9"
        Me.txtAccountInfo9.Left = 1.875!
        Me.txtAccountInfo9.Top = 14.2!
        Me.txtAccountInfo9.Width = 1.875!
        Me.txtAccountInfo9.Height = 0.2!
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.Left = 3.75!
        Me.txtCompanyAddress.Top = 14.2!
        Me.txtCompanyAddress.Width = 1.875!
        Me.txtCompanyAddress.Height = 0.2!
        Me.txtReceiptNumber.Name = "txtReceiptNumber"
        Me.txtReceiptNumber.Left = 5.625!
        Me.txtReceiptNumber.Top = 14.2!
        Me.txtReceiptNumber.Width = 1.875!
        Me.txtReceiptNumber.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 0.0!
        Me.txtReference.Top = 14.4!
        Me.txtReference.Width = 1.875!
        Me.txtReference.Height = 0.2!
        Me.lblExtra1.Name = "lblExtra1"
        Me.lblExtra1.Left = 1.875!
        Me.lblExtra1.Top = 14.4!
        Me.lblExtra1.Width = 1.875!
        Me.lblExtra1.Height = 0.2!
        Me.lblExtra2.Name = "lblExtra2"
        Me.lblExtra2.Left = 3.75!
        Me.lblExtra2.Top = 14.4!
        Me.lblExtra2.Width = 1.875!
        Me.lblExtra2.Height = 0.2!
        Me.lblExtra3.Name = "lblExtra3"
        Me.lblExtra3.Left = 5.625!
        Me.lblExtra3.Top = 14.4!
        Me.lblExtra3.Width = 1.875!
        Me.lblExtra3.Height = 0.2!
        Me.lblExtra4.Name = "lblExtra4"
        Me.lblExtra4.Left = 0.0!
        Me.lblExtra4.Top = 14.6!
        Me.lblExtra4.Width = 1.875!
        Me.lblExtra4.Height = 0.2!
        Me.lblExtra5.Name = "lblExtra5"
        Me.lblExtra5.Left = 1.875!
        Me.lblExtra5.Top = 14.6!
        Me.lblExtra5.Width = 1.875!
        Me.lblExtra5.Height = 0.2!
        Me.lblExtra6.Name = "lblExtra6"
        Me.lblExtra6.Left = 3.75!
        Me.lblExtra6.Top = 14.6!
        Me.lblExtra6.Width = 1.875!
        Me.lblExtra6.Height = 0.2!
        Me.txtChequeDate.Name = "txtChequeDate"
        Me.txtChequeDate.Left = 5.625!
        Me.txtChequeDate.Top = 14.6!
        Me.txtChequeDate.Width = 1.875!
        Me.txtChequeDate.Height = 0.2!
        Me.txtChequeNumber.Name = "txtChequeNumber"
        Me.txtChequeNumber.Left = 0.0!
        Me.txtChequeNumber.Top = 14.8!
        Me.txtChequeNumber.Width = 1.875!
        Me.txtChequeNumber.Height = 0.2!
        Me.lblChequeDate.Name = "lblChequeDate"
        Me.lblChequeDate.Left = 1.875!
        Me.lblChequeDate.Top = 14.8!
        Me.lblChequeDate.Width = 1.875!
        Me.lblChequeDate.Height = 0.2!
        Me.lblChequeNumber.Name = "lblChequeNumber"
        Me.lblChequeNumber.Left = 3.75!
        Me.lblChequeNumber.Top = 14.8!
        Me.lblChequeNumber.Width = 1.875!
        Me.lblChequeNumber.Height = 0.2!
        Me.lblType1.Name = "lblType1"
        Me.lblType1.Left = 5.625!
        Me.lblType1.Top = 14.8!
        Me.lblType1.Width = 1.875!
        Me.lblType1.Height = 0.2!
        Me.lblType2.Name = "lblType2"
        Me.lblType2.Left = 0.0!
        Me.lblType2.Top = 15.0!
        Me.lblType2.Width = 1.875!
        Me.lblType2.Height = 0.2!
        Me.lblType3.Name = "lblType3"
        Me.lblType3.Left = 1.875!
        Me.lblType3.Top = 15.0!
        Me.lblType3.Width = 1.875!
        Me.lblType3.Height = 0.2!
        Me.lblType4.Name = "lblType4"
        Me.lblType4.Left = 3.75!
        Me.lblType4.Top = 15.0!
        Me.lblType4.Width = 1.875!
        Me.lblType4.Height = 0.2!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAmount, Me.txtDiscount, Me.txtPrice, Me.txtItem, Me.txtDesc, Me.txtQty, Me.txtUnit, Me.TextBox39, Me.TextBox40, Me.TextBox41, Me.TextBox42, Me.TextBox43, Me.TextBox44, Me.TextBox45})
        Me.Detail1.Height = 0.4!
        Me.Detail1.Name = "Detail1"
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 0.0!
        Me.txtAmount.Top = 0.0!
        Me.txtAmount.Width = 1.071!
        Me.txtAmount.Height = 0.2!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 1.071!
        Me.txtDiscount.Top = 0.0!
        Me.txtDiscount.Width = 1.071!
        Me.txtDiscount.Height = 0.2!
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Left = 2.143!
        Me.txtPrice.Top = 0.0!
        Me.txtPrice.Width = 1.071!
        Me.txtPrice.Height = 0.2!
        Me.txtItem.Name = "txtItem"
        Me.txtItem.Left = 3.214!
        Me.txtItem.Top = 0.0!
        Me.txtItem.Width = 1.071!
        Me.txtItem.Height = 0.2!
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Left = 4.286!
        Me.txtDesc.Top = 0.0!
        Me.txtDesc.Width = 1.071!
        Me.txtDesc.Height = 0.2!
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Left = 5.357!
        Me.txtQty.Top = 0.0!
        Me.txtQty.Width = 1.071!
        Me.txtQty.Height = 0.2!
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 6.429!
        Me.txtUnit.Top = 0.0!
        Me.txtUnit.Width = 1.071!
        Me.txtUnit.Height = 0.2!
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Left = 0.0!
        Me.TextBox39.Top = 0.2!
        Me.TextBox39.Width = 1.071!
        Me.TextBox39.Height = 0.2!
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Left = 1.071!
        Me.TextBox40.Top = 0.2!
        Me.TextBox40.Width = 1.071!
        Me.TextBox40.Height = 0.2!
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Left = 2.143!
        Me.TextBox41.Top = 0.2!
        Me.TextBox41.Width = 1.071!
        Me.TextBox41.Height = 0.2!
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Left = 3.214!
        Me.TextBox42.Top = 0.2!
        Me.TextBox42.Width = 1.071!
        Me.TextBox42.Height = 0.2!
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.Left = 4.286!
        Me.TextBox43.Top = 0.2!
        Me.TextBox43.Width = 1.071!
        Me.TextBox43.Height = 0.2!
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Left = 5.357!
        Me.TextBox44.Top = 0.2!
        Me.TextBox44.Width = 1.071!
        Me.TextBox44.Height = 0.2!
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Left = 6.429!
        Me.TextBox45.Top = 0.2!
        Me.TextBox45.Width = 1.071!
        Me.TextBox45.Height = 0.2!
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblFooter, Me.lblPaymentInfo, Me.picStamp, Me.txtAdvance, Me.txtAmountInWords, Me.txtBalance, Me.txtNote, Me.txtStamp, Me.txtTotal, Me.txtWithholding})
        Me.PageFooter1.Height = 0.6!
        Me.PageFooter1.Name = "PageFooter1"
        Me.lblFooter.Name = "lblFooter"
        Me.lblFooter.Left = 0.0!
        Me.lblFooter.Top = 0.0!
        Me.lblFooter.Width = 1.875!
        Me.lblFooter.Height = 0.2!
        Me.lblPaymentInfo.Name = "lblPaymentInfo"
        Me.lblPaymentInfo.Left = 1.875!
        Me.lblPaymentInfo.Top = 0.0!
        Me.lblPaymentInfo.Width = 1.875!
        Me.lblPaymentInfo.Height = 0.2!
        Me.picStamp.Name = "picStamp"
        Me.picStamp.Left = 3.75!
        Me.picStamp.Top = 0.0!
        Me.picStamp.Width = 1.875!
        Me.picStamp.Height = 0.2!
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.Left = 5.625!
        Me.txtAdvance.Top = 0.0!
        Me.txtAdvance.Width = 1.875!
        Me.txtAdvance.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 0.0!
        Me.txtAmountInWords.Top = 0.2!
        Me.txtAmountInWords.Width = 1.875!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Left = 1.875!
        Me.txtBalance.Top = 0.2!
        Me.txtBalance.Width = 1.875!
        Me.txtBalance.Height = 0.2!
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Left = 3.75!
        Me.txtNote.Top = 0.2!
        Me.txtNote.Width = 1.875!
        Me.txtNote.Height = 0.2!
        Me.txtStamp.Name = "txtStamp"
        Me.txtStamp.Left = 5.625!
        Me.txtStamp.Top = 0.2!
        Me.txtStamp.Width = 1.875!
        Me.txtStamp.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 0.0!
        Me.txtTotal.Top = 0.4!
        Me.txtTotal.Width = 1.875!
        Me.txtTotal.Height = 0.2!
        Me.txtWithholding.Name = "txtWithholding"
        Me.txtWithholding.Left = 1.875!
        Me.txtWithholding.Top = 0.4!
        Me.txtWithholding.Width = 1.875!
        Me.txtWithholding.Height = 0.2!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        CType(Me.lblHeaderInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBusinessName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeaderThai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeaderEng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDesc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shape2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCphone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shape3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDateDue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCustomerID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateDue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CrossSectionBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBahtText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBusiness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRemark, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpecialDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaxIncome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPayCheque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSpecialDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetDiscount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPrintDatePaid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCheque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTaxType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CrossSectionLine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CrossSectionLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CrossSectionLine3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CrossSectionLine4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CrossSectionLine5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CrossSectionLine6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCustomerTaxID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomerTaxID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBusinessTaxID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankBranch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LineCheque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LineTransfer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarcodeInvoiceID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pageNoFMReportInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPayeeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAuthorizedName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPrintDateReceipt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferenceDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCreditCard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAuthorized, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPayee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCondition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyNameTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubtitleTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateTextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderShape1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderShape2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderShape3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxSummaryBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DividerLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueTextBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldLabel33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptTextBox01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptTextBox02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptTextBox03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptCheckBox01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptCheckBox02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptCheckBox03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptCrossLine01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptCrossLine02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptCrossLine03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptCrossLine04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptCrossLine05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptCrossLine06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptTextBox04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptTextBox05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptTextBox06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptTextBox07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptBarcode01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptReportInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptTextBox08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptCheckBox04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLine16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptPicture01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptPicture02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptLabel23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptTextBox09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptTextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblClientName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFooter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeaderDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPaymentInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStamp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ref1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ref2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountInfo9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdvance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmountInWords, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompanyAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReceiptNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStamp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWithholding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblExtra1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblExtra2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblExtra3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblExtra4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblExtra5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblExtra6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChequeDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChequeNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChequeDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblChequeNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblType1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblType2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblType3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblType4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
End Class
