<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arQuotationA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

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
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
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
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVat As DataDynamics.ActiveReports.Label
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox

    Friend WithEvents FieldBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox9 As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotHT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemise As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHTNetAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAvoirpur As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotTTC As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientMF As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblSlogan As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents hdrDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents fldDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTotRemise As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNetHT As DataDynamics.ActiveReports.Label
    Friend WithEvents lnDiscount1 As DataDynamics.ActiveReports.Line
    Friend WithEvents lnDiscount2 As DataDynamics.ActiveReports.Line
    Friend WithEvents hdrAccount As DataDynamics.ActiveReports.Label
    Friend WithEvents fldAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTotAccount As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNetToPay As DataDynamics.ActiveReports.Label
    Friend WithEvents lnAccount1 As DataDynamics.ActiveReports.Line
    Friend WithEvents lnAccount2 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblDocTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents txtENTFISCID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVATAdd As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEntTel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEntFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEntEMail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEntWebSite As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEntNoteFirstLine As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblCustomerCode As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerName As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPIVACF As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerVatNum As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerAddress As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerCity As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNoteTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNoteTextSubject As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNoteTextNote As DataDynamics.ActiveReports.Label
    Friend WithEvents txtQuotationSubject As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAutoCheck As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMainTItle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNr As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNrA As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNrB As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrntDt As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMthDt As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMth As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDt As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuot As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailSection = New DataDynamics.ActiveReports.Detail()
        Me.PageFooterSection = New DataDynamics.ActiveReports.PageFooter()
        Me.NotesBox = New DataDynamics.ActiveReports.TextBox()
        Me.DescriptionBox = New DataDynamics.ActiveReports.TextBox()
        Me.UnitPriceBox = New DataDynamics.ActiveReports.TextBox()
        Me.GrandTotalBox = New DataDynamics.ActiveReports.TextBox()
        Me.PriceTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.QuantityTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox2 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox3 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox4 = New DataDynamics.ActiveReports.TextBox()
        Me.ItemTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox5 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox6 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox7 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox8 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox9 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox10 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox11 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox12 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox13 = New DataDynamics.ActiveReports.TextBox()
        Me.FooterTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.ClientTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.ValidityBox = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox14 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox18 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox19 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox20 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox21 = New DataDynamics.ActiveReports.TextBox()
        Me.lblDate = New DataDynamics.ActiveReports.Label()
        Me.txtENTFISCID = New DataDynamics.ActiveReports.TextBox()
        Me.txtVATAdd = New DataDynamics.ActiveReports.TextBox()
        Me.txtEntTel = New DataDynamics.ActiveReports.TextBox()
        Me.txtEntFax = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtEntEMail = New DataDynamics.ActiveReports.TextBox()
        Me.txtEntWebSite = New DataDynamics.ActiveReports.TextBox()
        Me.txtEntNoteFirstLine = New DataDynamics.ActiveReports.TextBox()
        Me.txtLogo = New DataDynamics.ActiveReports.Picture()
        Me.lblCustomerCode = New DataDynamics.ActiveReports.Label()
        Me.txtCustomerCode = New DataDynamics.ActiveReports.TextBox()
        Me.lblCustomerName = New DataDynamics.ActiveReports.Label()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.lblPIVACF = New DataDynamics.ActiveReports.Label()
        Me.txtCustomerVatNum = New DataDynamics.ActiveReports.TextBox()
        Me.lblCustomerAddress = New DataDynamics.ActiveReports.Label()
        Me.txtCustomerAddress = New DataDynamics.ActiveReports.TextBox()
        Me.lblCustomerCity = New DataDynamics.ActiveReports.Label()
        Me.lblNote = New DataDynamics.ActiveReports.Label()
        Me.lblNoteTitle = New DataDynamics.ActiveReports.Label()
        Me.lblNoteTextSubject = New DataDynamics.ActiveReports.Label()
        Me.lblNoteTextNote = New DataDynamics.ActiveReports.Label()
        Me.txtQuotationSubject = New DataDynamics.ActiveReports.TextBox()
        Me.txtAutoCheck = New DataDynamics.ActiveReports.TextBox()
        Me.txtMainTItle = New DataDynamics.ActiveReports.TextBox()
        Me.txtNr = New DataDynamics.ActiveReports.TextBox()
        Me.txtNrA = New DataDynamics.ActiveReports.TextBox()
        Me.txtNrB = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrntDt = New DataDynamics.ActiveReports.TextBox()
        Me.txtMthDt = New DataDynamics.ActiveReports.TextBox()
        Me.txtMth = New DataDynamics.ActiveReports.TextBox()
        Me.txtDt = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuot = New DataDynamics.ActiveReports.TextBox()
        Me.txtItem = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQty = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtCashPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotHT = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemise = New DataDynamics.ActiveReports.TextBox()
        Me.txtHTNetAccount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAccount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAvoirpur = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotTTC = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientMF = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.lblSlogan = New DataDynamics.ActiveReports.Label()
        Me.hdrDiscount = New DataDynamics.ActiveReports.Label()
        Me.fldDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.lblTotRemise = New DataDynamics.ActiveReports.Label()
        Me.lblNetHT = New DataDynamics.ActiveReports.Label()
        Me.lnDiscount1 = New DataDynamics.ActiveReports.Line()
        Me.lnDiscount2 = New DataDynamics.ActiveReports.Line()
        Me.hdrAccount = New DataDynamics.ActiveReports.Label()
        Me.fldAccount = New DataDynamics.ActiveReports.TextBox()
        Me.lblTotAccount = New DataDynamics.ActiveReports.Label()
        Me.lblNetToPay = New DataDynamics.ActiveReports.Label()
        Me.lnAccount1 = New DataDynamics.ActiveReports.Line()
        Me.lnAccount2 = New DataDynamics.ActiveReports.Line()
        Me.lblDocTitle = New DataDynamics.ActiveReports.Label()
        '
        'PageHeaderSection
        '
        Me.PageHeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.NotesBox, Me.DescriptionBox, Me.UnitPriceBox, Me.GrandTotalBox, Me.PriceTextBox, Me.QuantityTextBox, Me.FieldBox1, Me.FieldBox2, Me.FieldBox3, Me.FieldBox4, Me.ItemTextBox, Me.FieldBox5, Me.FieldBox6, Me.FieldBox7, Me.FieldBox8, Me.FieldBox9, Me.FieldBox10, Me.FieldBox11, Me.FieldBox12, Me.FieldBox13, Me.FooterTextBox, Me.ClientTextBox, Me.ValidityBox, Me.FieldBox14, Me.FieldBox15, Me.FieldBox16, Me.FieldBox17, Me.FieldBox18, Me.FieldBox19, Me.FieldBox20, Me.FieldBox21, Me.lblDate, Me.txtENTFISCID, Me.txtVATAdd, Me.txtEntTel, Me.txtEntFax, Me.txtAddress, Me.txtEntEMail, Me.txtEntWebSite, Me.txtEntNoteFirstLine, Me.txtLogo, Me.lblCustomerCode, Me.txtCustomerCode, Me.lblCustomerName, Me.txtCustomerName, Me.lblPIVACF, Me.txtCustomerVatNum, Me.lblCustomerAddress, Me.txtCustomerAddress, Me.lblCustomerCity, Me.lblNote, Me.lblNoteTitle, Me.lblNoteTextSubject, Me.lblNoteTextNote, Me.txtQuotationSubject, Me.txtAutoCheck, Me.txtMainTItle, Me.txtNr, Me.txtNrA, Me.txtNrB, Me.txtPrntDt, Me.txtMthDt, Me.txtMth, Me.txtDt, Me.txtQuot})
        Me.PageHeaderSection.Height = 4.92!
        Me.PageHeaderSection.Name = "PageHeaderSection"
        Me.NotesBox.Name = "NotesBox"
        Me.NotesBox.Left = 0.00!
        Me.NotesBox.Top = 0.00!
        Me.NotesBox.Width = 2.40!
        Me.NotesBox.Height = 0.2!
        Me.DescriptionBox.Name = "DescriptionBox"
        Me.DescriptionBox.Left = 2.50!
        Me.DescriptionBox.Top = 0.00!
        Me.DescriptionBox.Width = 2.40!
        Me.DescriptionBox.Height = 0.2!
        Me.UnitPriceBox.Name = "UnitPriceBox"
        Me.UnitPriceBox.Left = 5.00!
        Me.UnitPriceBox.Top = 0.00!
        Me.UnitPriceBox.Width = 2.40!
        Me.UnitPriceBox.Height = 0.2!
        Me.GrandTotalBox.Name = "GrandTotalBox"
        Me.GrandTotalBox.Left = 0.00!
        Me.GrandTotalBox.Top = 0.22!
        Me.GrandTotalBox.Width = 2.40!
        Me.GrandTotalBox.Height = 0.2!
        Me.PriceTextBox.Name = "PriceTextBox"
        Me.PriceTextBox.Left = 2.50!
        Me.PriceTextBox.Top = 0.22!
        Me.PriceTextBox.Width = 2.40!
        Me.PriceTextBox.Height = 0.2!
        Me.QuantityTextBox.Name = "QuantityTextBox"
        Me.QuantityTextBox.Left = 5.00!
        Me.QuantityTextBox.Top = 0.22!
        Me.QuantityTextBox.Width = 2.40!
        Me.QuantityTextBox.Height = 0.2!
        Me.FieldBox1.Name = "FieldBox1"
        Me.FieldBox1.Left = 0.00!
        Me.FieldBox1.Top = 0.44!
        Me.FieldBox1.Width = 2.40!
        Me.FieldBox1.Height = 0.2!
        Me.FieldBox2.Name = "FieldBox2"
        Me.FieldBox2.Left = 2.50!
        Me.FieldBox2.Top = 0.44!
        Me.FieldBox2.Width = 2.40!
        Me.FieldBox2.Height = 0.2!
        Me.FieldBox3.Name = "FieldBox3"
        Me.FieldBox3.Left = 5.00!
        Me.FieldBox3.Top = 0.44!
        Me.FieldBox3.Width = 2.40!
        Me.FieldBox3.Height = 0.2!
        Me.FieldBox4.Name = "FieldBox4"
        Me.FieldBox4.Left = 0.00!
        Me.FieldBox4.Top = 0.66!
        Me.FieldBox4.Width = 2.40!
        Me.FieldBox4.Height = 0.2!
        Me.ItemTextBox.Name = "ItemTextBox"
        Me.ItemTextBox.Left = 2.50!
        Me.ItemTextBox.Top = 0.66!
        Me.ItemTextBox.Width = 2.40!
        Me.ItemTextBox.Height = 0.2!
        Me.FieldBox5.Name = "FieldBox5"
        Me.FieldBox5.Left = 5.00!
        Me.FieldBox5.Top = 0.66!
        Me.FieldBox5.Width = 2.40!
        Me.FieldBox5.Height = 0.2!
        Me.FieldBox6.Name = "FieldBox6"
        Me.FieldBox6.Left = 0.00!
        Me.FieldBox6.Top = 0.88!
        Me.FieldBox6.Width = 2.40!
        Me.FieldBox6.Height = 0.2!
        Me.FieldBox7.Name = "FieldBox7"
        Me.FieldBox7.Left = 2.50!
        Me.FieldBox7.Top = 0.88!
        Me.FieldBox7.Width = 2.40!
        Me.FieldBox7.Height = 0.2!
        Me.FieldBox8.Name = "FieldBox8"
        Me.FieldBox8.Left = 5.00!
        Me.FieldBox8.Top = 0.88!
        Me.FieldBox8.Width = 2.40!
        Me.FieldBox8.Height = 0.2!
        Me.FieldBox9.Name = "FieldBox9"
        Me.FieldBox9.Left = 0.00!
        Me.FieldBox9.Top = 1.10!
        Me.FieldBox9.Width = 2.40!
        Me.FieldBox9.Height = 0.2!
        Me.FieldBox10.Name = "FieldBox10"
        Me.FieldBox10.Left = 2.50!
        Me.FieldBox10.Top = 1.10!
        Me.FieldBox10.Width = 2.40!
        Me.FieldBox10.Height = 0.2!
        Me.FieldBox11.Name = "FieldBox11"
        Me.FieldBox11.Left = 5.00!
        Me.FieldBox11.Top = 1.10!
        Me.FieldBox11.Width = 2.40!
        Me.FieldBox11.Height = 0.2!
        Me.FieldBox12.Name = "FieldBox12"
        Me.FieldBox12.Left = 0.00!
        Me.FieldBox12.Top = 1.32!
        Me.FieldBox12.Width = 2.40!
        Me.FieldBox12.Height = 0.2!
        Me.FieldBox13.Name = "FieldBox13"
        Me.FieldBox13.Left = 2.50!
        Me.FieldBox13.Top = 1.32!
        Me.FieldBox13.Width = 2.40!
        Me.FieldBox13.Height = 0.2!
        Me.FooterTextBox.Name = "FooterTextBox"
        Me.FooterTextBox.Left = 5.00!
        Me.FooterTextBox.Top = 1.32!
        Me.FooterTextBox.Width = 2.40!
        Me.FooterTextBox.Height = 0.2!
        Me.ClientTextBox.Name = "ClientTextBox"
        Me.ClientTextBox.Left = 0.00!
        Me.ClientTextBox.Top = 1.54!
        Me.ClientTextBox.Width = 2.40!
        Me.ClientTextBox.Height = 0.2!
        Me.ValidityBox.Name = "ValidityBox"
        Me.ValidityBox.Left = 2.50!
        Me.ValidityBox.Top = 1.54!
        Me.ValidityBox.Width = 2.40!
        Me.ValidityBox.Height = 0.2!
        Me.FieldBox14.Name = "FieldBox14"
        Me.FieldBox14.Left = 5.00!
        Me.FieldBox14.Top = 1.54!
        Me.FieldBox14.Width = 2.40!
        Me.FieldBox14.Height = 0.2!
        Me.FieldBox15.Name = "FieldBox15"
        Me.FieldBox15.Left = 0.00!
        Me.FieldBox15.Top = 1.76!
        Me.FieldBox15.Width = 2.40!
        Me.FieldBox15.Height = 0.2!
        Me.FieldBox16.Name = "FieldBox16"
        Me.FieldBox16.Left = 2.50!
        Me.FieldBox16.Top = 1.76!
        Me.FieldBox16.Width = 2.40!
        Me.FieldBox16.Height = 0.2!
        Me.FieldBox17.Name = "FieldBox17"
        Me.FieldBox17.Left = 5.00!
        Me.FieldBox17.Top = 1.76!
        Me.FieldBox17.Width = 2.40!
        Me.FieldBox17.Height = 0.2!
        Me.FieldBox18.Name = "FieldBox18"
        Me.FieldBox18.Left = 0.00!
        Me.FieldBox18.Top = 1.98!
        Me.FieldBox18.Width = 2.40!
        Me.FieldBox18.Height = 0.2!
        Me.FieldBox19.Name = "FieldBox19"
        Me.FieldBox19.Left = 2.50!
        Me.FieldBox19.Top = 1.98!
        Me.FieldBox19.Width = 2.40!
        Me.FieldBox19.Height = 0.2!
        Me.FieldBox20.Name = "FieldBox20"
        Me.FieldBox20.Left = 5.00!
        Me.FieldBox20.Top = 1.98!
        Me.FieldBox20.Width = 2.40!
        Me.FieldBox20.Height = 0.2!
        Me.FieldBox21.Name = "FieldBox21"
        Me.FieldBox21.Left = 0.00!
        Me.FieldBox21.Top = 2.20!
        Me.FieldBox21.Width = 2.40!
        Me.FieldBox21.Height = 0.2!
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Left = 2.50!
        Me.lblDate.Top = 2.20!
        Me.lblDate.Width = 2.40!
        Me.lblDate.Height = 0.2!
        Me.txtENTFISCID.Name = "txtENTFISCID"
        Me.txtENTFISCID.Left = 5.00!
        Me.txtENTFISCID.Top = 2.20!
        Me.txtENTFISCID.Width = 2.40!
        Me.txtENTFISCID.Height = 0.2!
        Me.txtVATAdd.Name = "txtVATAdd"
        Me.txtVATAdd.Left = 0.00!
        Me.txtVATAdd.Top = 2.42!
        Me.txtVATAdd.Width = 2.40!
        Me.txtVATAdd.Height = 0.2!
        Me.txtEntTel.Name = "txtEntTel"
        Me.txtEntTel.Left = 2.50!
        Me.txtEntTel.Top = 2.42!
        Me.txtEntTel.Width = 2.40!
        Me.txtEntTel.Height = 0.2!
        Me.txtEntFax.Name = "txtEntFax"
        Me.txtEntFax.Left = 5.00!
        Me.txtEntFax.Top = 2.42!
        Me.txtEntFax.Width = 2.40!
        Me.txtEntFax.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 0.00!
        Me.txtAddress.Top = 2.64!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.txtEntEMail.Name = "txtEntEMail"
        Me.txtEntEMail.Left = 2.50!
        Me.txtEntEMail.Top = 2.64!
        Me.txtEntEMail.Width = 2.40!
        Me.txtEntEMail.Height = 0.2!
        Me.txtEntWebSite.Name = "txtEntWebSite"
        Me.txtEntWebSite.Left = 5.00!
        Me.txtEntWebSite.Top = 2.64!
        Me.txtEntWebSite.Width = 2.40!
        Me.txtEntWebSite.Height = 0.2!
        Me.txtEntNoteFirstLine.Name = "txtEntNoteFirstLine"
        Me.txtEntNoteFirstLine.Left = 0.00!
        Me.txtEntNoteFirstLine.Top = 2.86!
        Me.txtEntNoteFirstLine.Width = 2.40!
        Me.txtEntNoteFirstLine.Height = 0.2!
        Me.txtLogo.Name = "txtLogo"
        Me.txtLogo.Left = 2.50!
        Me.txtLogo.Top = 2.86!
        Me.txtLogo.Width = 2.40!
        Me.txtLogo.Height = 0.2!
        Me.lblCustomerCode.Name = "lblCustomerCode"
        Me.lblCustomerCode.Left = 5.00!
        Me.lblCustomerCode.Top = 2.86!
        Me.lblCustomerCode.Width = 2.40!
        Me.lblCustomerCode.Height = 0.2!
        Me.txtCustomerCode.Name = "txtCustomerCode"
        Me.txtCustomerCode.Left = 0.00!
        Me.txtCustomerCode.Top = 3.08!
        Me.txtCustomerCode.Width = 2.40!
        Me.txtCustomerCode.Height = 0.2!
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Left = 2.50!
        Me.lblCustomerName.Top = 3.08!
        Me.lblCustomerName.Width = 2.40!
        Me.lblCustomerName.Height = 0.2!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 5.00!
        Me.txtCustomerName.Top = 3.08!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.2!
        Me.lblPIVACF.Name = "lblPIVACF"
        Me.lblPIVACF.Left = 0.00!
        Me.lblPIVACF.Top = 3.30!
        Me.lblPIVACF.Width = 2.40!
        Me.lblPIVACF.Height = 0.2!
        Me.txtCustomerVatNum.Name = "txtCustomerVatNum"
        Me.txtCustomerVatNum.Left = 2.50!
        Me.txtCustomerVatNum.Top = 3.30!
        Me.txtCustomerVatNum.Width = 2.40!
        Me.txtCustomerVatNum.Height = 0.2!
        Me.lblCustomerAddress.Name = "lblCustomerAddress"
        Me.lblCustomerAddress.Left = 5.00!
        Me.lblCustomerAddress.Top = 3.30!
        Me.lblCustomerAddress.Width = 2.40!
        Me.lblCustomerAddress.Height = 0.2!
        Me.txtCustomerAddress.Name = "txtCustomerAddress"
        Me.txtCustomerAddress.Left = 0.00!
        Me.txtCustomerAddress.Top = 3.52!
        Me.txtCustomerAddress.Width = 2.40!
        Me.txtCustomerAddress.Height = 0.2!
        Me.lblCustomerCity.Name = "lblCustomerCity"
        Me.lblCustomerCity.Left = 2.50!
        Me.lblCustomerCity.Top = 3.52!
        Me.lblCustomerCity.Width = 2.40!
        Me.lblCustomerCity.Height = 0.2!
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Left = 5.00!
        Me.lblNote.Top = 3.52!
        Me.lblNote.Width = 2.40!
        Me.lblNote.Height = 0.2!
        Me.lblNoteTitle.Name = "lblNoteTitle"
        Me.lblNoteTitle.Left = 0.00!
        Me.lblNoteTitle.Top = 3.74!
        Me.lblNoteTitle.Width = 2.40!
        Me.lblNoteTitle.Height = 0.2!
        Me.lblNoteTextSubject.Name = "lblNoteTextSubject"
        Me.lblNoteTextSubject.Left = 2.50!
        Me.lblNoteTextSubject.Top = 3.74!
        Me.lblNoteTextSubject.Width = 2.40!
        Me.lblNoteTextSubject.Height = 0.2!
        Me.lblNoteTextNote.Name = "lblNoteTextNote"
        Me.lblNoteTextNote.Left = 5.00!
        Me.lblNoteTextNote.Top = 3.74!
        Me.lblNoteTextNote.Width = 2.40!
        Me.lblNoteTextNote.Height = 0.2!
        Me.txtQuotationSubject.Name = "txtQuotationSubject"
        Me.txtQuotationSubject.Left = 0.00!
        Me.txtQuotationSubject.Top = 3.96!
        Me.txtQuotationSubject.Width = 2.40!
        Me.txtQuotationSubject.Height = 0.2!
        Me.txtAutoCheck.Name = "txtAutoCheck"
        Me.txtAutoCheck.Left = 2.50!
        Me.txtAutoCheck.Top = 3.96!
        Me.txtAutoCheck.Width = 2.40!
        Me.txtAutoCheck.Height = 0.2!
        Me.txtMainTItle.Name = "txtMainTItle"
        Me.txtMainTItle.Left = 5.00!
        Me.txtMainTItle.Top = 3.96!
        Me.txtMainTItle.Width = 2.40!
        Me.txtMainTItle.Height = 0.2!
        Me.txtNr.Name = "txtNr"
        Me.txtNr.Left = 0.00!
        Me.txtNr.Top = 4.18!
        Me.txtNr.Width = 2.40!
        Me.txtNr.Height = 0.2!
        Me.txtNrA.Name = "txtNrA"
        Me.txtNrA.Left = 2.50!
        Me.txtNrA.Top = 4.18!
        Me.txtNrA.Width = 2.40!
        Me.txtNrA.Height = 0.2!
        Me.txtNrB.Name = "txtNrB"
        Me.txtNrB.Left = 5.00!
        Me.txtNrB.Top = 4.18!
        Me.txtNrB.Width = 2.40!
        Me.txtNrB.Height = 0.2!
        Me.txtPrntDt.Name = "txtPrntDt"
        Me.txtPrntDt.Left = 0.00!
        Me.txtPrntDt.Top = 4.40!
        Me.txtPrntDt.Width = 2.40!
        Me.txtPrntDt.Height = 0.2!
        Me.txtMthDt.Name = "txtMthDt"
        Me.txtMthDt.Left = 2.50!
        Me.txtMthDt.Top = 4.40!
        Me.txtMthDt.Width = 2.40!
        Me.txtMthDt.Height = 0.2!
        Me.txtMth.Name = "txtMth"
        Me.txtMth.Left = 5.00!
        Me.txtMth.Top = 4.40!
        Me.txtMth.Width = 2.40!
        Me.txtMth.Height = 0.2!
        Me.txtDt.Name = "txtDt"
        Me.txtDt.Left = 0.00!
        Me.txtDt.Top = 4.62!
        Me.txtDt.Width = 2.40!
        Me.txtDt.Height = 0.2!
        Me.txtQuot.Name = "txtQuot"
        Me.txtQuot.Left = 2.50!
        Me.txtQuot.Top = 4.62!
        Me.txtQuot.Width = 2.40!
        Me.txtQuot.Height = 0.2!
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtItem, Me.txtDescription, Me.txtQty, Me.txtUnit, Me.txtPrice, Me.txtCashPrice, Me.txtTotal})
        Me.DetailSection.Height = 0.74!
        Me.DetailSection.Name = "DetailSection"
        Me.txtItem.Name = "txtItem"
        Me.txtItem.Left = 0.00!
        Me.txtItem.Top = 0.00!
        Me.txtItem.Width = 2.40!
        Me.txtItem.Height = 0.2!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 2.50!
        Me.txtDescription.Top = 0.00!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.2!
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Left = 5.00!
        Me.txtQty.Top = 0.00!
        Me.txtQty.Width = 2.40!
        Me.txtQty.Height = 0.2!
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 0.00!
        Me.txtUnit.Top = 0.22!
        Me.txtUnit.Width = 2.40!
        Me.txtUnit.Height = 0.2!
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Left = 2.50!
        Me.txtPrice.Top = 0.22!
        Me.txtPrice.Width = 2.40!
        Me.txtPrice.Height = 0.2!
        Me.txtCashPrice.Name = "txtCashPrice"
        Me.txtCashPrice.Left = 5.00!
        Me.txtCashPrice.Top = 0.22!
        Me.txtCashPrice.Width = 2.40!
        Me.txtCashPrice.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 0.00!
        Me.txtTotal.Top = 0.44!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.2!
        '
        'PageFooterSection
        '
        Me.PageFooterSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotHT, Me.txtRemise, Me.txtHTNetAccount, Me.txtAccount, Me.txtAvoirpur, Me.txtTotTTC, Me.txtAmountInWords, Me.txtClientMF, Me.picLogo, Me.lblSlogan, Me.hdrDiscount, Me.fldDiscount, Me.lblTotRemise, Me.lblNetHT, Me.lnDiscount1, Me.lnDiscount2, Me.hdrAccount, Me.fldAccount, Me.lblTotAccount, Me.lblNetToPay, Me.lnAccount1, Me.lnAccount2, Me.lblDocTitle})
        Me.PageFooterSection.Height = 1.84!
        Me.PageFooterSection.Name = "PageFooterSection"
        Me.txtTotHT.Name = "txtTotHT"
        Me.txtTotHT.Left = 0.00!
        Me.txtTotHT.Top = 0.00!
        Me.txtTotHT.Width = 2.40!
        Me.txtTotHT.Height = 0.2!
        Me.txtRemise.Name = "txtRemise"
        Me.txtRemise.Left = 2.50!
        Me.txtRemise.Top = 0.00!
        Me.txtRemise.Width = 2.40!
        Me.txtRemise.Height = 0.2!
        Me.txtHTNetAccount.Name = "txtHTNetAccount"
        Me.txtHTNetAccount.Left = 5.00!
        Me.txtHTNetAccount.Top = 0.00!
        Me.txtHTNetAccount.Width = 2.40!
        Me.txtHTNetAccount.Height = 0.2!
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Left = 0.00!
        Me.txtAccount.Top = 0.22!
        Me.txtAccount.Width = 2.40!
        Me.txtAccount.Height = 0.2!
        Me.txtAvoirpur.Name = "txtAvoirpur"
        Me.txtAvoirpur.Left = 2.50!
        Me.txtAvoirpur.Top = 0.22!
        Me.txtAvoirpur.Width = 2.40!
        Me.txtAvoirpur.Height = 0.2!
        Me.txtTotTTC.Name = "txtTotTTC"
        Me.txtTotTTC.Left = 5.00!
        Me.txtTotTTC.Top = 0.22!
        Me.txtTotTTC.Width = 2.40!
        Me.txtTotTTC.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 0.00!
        Me.txtAmountInWords.Top = 0.44!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtClientMF.Name = "txtClientMF"
        Me.txtClientMF.Left = 2.50!
        Me.txtClientMF.Top = 0.44!
        Me.txtClientMF.Width = 2.40!
        Me.txtClientMF.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 5.00!
        Me.picLogo.Top = 0.44!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.lblSlogan.Name = "lblSlogan"
        Me.lblSlogan.Left = 0.00!
        Me.lblSlogan.Top = 0.66!
        Me.lblSlogan.Width = 2.40!
        Me.lblSlogan.Height = 0.2!
        Me.hdrDiscount.Name = "hdrDiscount"
        Me.hdrDiscount.Left = 2.50!
        Me.hdrDiscount.Top = 0.66!
        Me.hdrDiscount.Width = 2.40!
        Me.hdrDiscount.Height = 0.2!
        Me.fldDiscount.Name = "fldDiscount"
        Me.fldDiscount.Left = 5.00!
        Me.fldDiscount.Top = 0.66!
        Me.fldDiscount.Width = 2.40!
        Me.fldDiscount.Height = 0.2!
        Me.lblTotRemise.Name = "lblTotRemise"
        Me.lblTotRemise.Left = 0.00!
        Me.lblTotRemise.Top = 0.88!
        Me.lblTotRemise.Width = 2.40!
        Me.lblTotRemise.Height = 0.2!
        Me.lblNetHT.Name = "lblNetHT"
        Me.lblNetHT.Left = 2.50!
        Me.lblNetHT.Top = 0.88!
        Me.lblNetHT.Width = 2.40!
        Me.lblNetHT.Height = 0.2!
        Me.lnDiscount1.Name = "lnDiscount1"
        Me.lnDiscount1.X1 = 5.00!
        Me.lnDiscount1.X2 = 7.40!
        Me.lnDiscount1.Y1 = 0.98!
        Me.lnDiscount1.Y2 = 0.98!
        Me.lnDiscount1.Left = 5.00!
        Me.lnDiscount1.Top = 0.88!
        Me.lnDiscount1.Width = 2.40!
        Me.lnDiscount1.Height = 0.2!
        Me.lnDiscount2.Name = "lnDiscount2"
        Me.lnDiscount2.X1 = 0.00!
        Me.lnDiscount2.X2 = 2.40!
        Me.lnDiscount2.Y1 = 1.20!
        Me.lnDiscount2.Y2 = 1.20!
        Me.lnDiscount2.Left = 0.00!
        Me.lnDiscount2.Top = 1.10!
        Me.lnDiscount2.Width = 2.40!
        Me.lnDiscount2.Height = 0.2!
        Me.hdrAccount.Name = "hdrAccount"
        Me.hdrAccount.Left = 2.50!
        Me.hdrAccount.Top = 1.10!
        Me.hdrAccount.Width = 2.40!
        Me.hdrAccount.Height = 0.2!
        Me.fldAccount.Name = "fldAccount"
        Me.fldAccount.Left = 5.00!
        Me.fldAccount.Top = 1.10!
        Me.fldAccount.Width = 2.40!
        Me.fldAccount.Height = 0.2!
        Me.lblTotAccount.Name = "lblTotAccount"
        Me.lblTotAccount.Left = 0.00!
        Me.lblTotAccount.Top = 1.32!
        Me.lblTotAccount.Width = 2.40!
        Me.lblTotAccount.Height = 0.2!
        Me.lblNetToPay.Name = "lblNetToPay"
        Me.lblNetToPay.Left = 2.50!
        Me.lblNetToPay.Top = 1.32!
        Me.lblNetToPay.Width = 2.40!
        Me.lblNetToPay.Height = 0.2!
        Me.lnAccount1.Name = "lnAccount1"
        Me.lnAccount1.X1 = 5.00!
        Me.lnAccount1.X2 = 7.40!
        Me.lnAccount1.Y1 = 1.42!
        Me.lnAccount1.Y2 = 1.42!
        Me.lnAccount1.Left = 5.00!
        Me.lnAccount1.Top = 1.32!
        Me.lnAccount1.Width = 2.40!
        Me.lnAccount1.Height = 0.2!
        Me.lnAccount2.Name = "lnAccount2"
        Me.lnAccount2.X1 = 0.00!
        Me.lnAccount2.X2 = 2.40!
        Me.lnAccount2.Y1 = 1.64!
        Me.lnAccount2.Y2 = 1.64!
        Me.lnAccount2.Left = 0.00!
        Me.lnAccount2.Top = 1.54!
        Me.lnAccount2.Width = 2.40!
        Me.lnAccount2.Height = 0.2!
        Me.lblDocTitle.Name = "lblDocTitle"
        Me.lblDocTitle.Left = 2.50!
        Me.lblDocTitle.Top = 1.54!
        Me.lblDocTitle.Width = 2.40!
        Me.lblDocTitle.Height = 0.2!
        Me.Sections.Add(Me.PageHeaderSection)
        Me.Sections.Add(Me.DetailSection)
        Me.Sections.Add(Me.PageFooterSection)
    End Sub
End Class
