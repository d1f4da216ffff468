Partial Class arReceiptTaxA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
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
    Friend WithEvents TextBox27 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox28 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox29 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrinterName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaperSource As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumber_Text As DataDynamics.ActiveReports.TextBox
    Friend WithEvents depositor_Text As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeductionAmount_Text As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRelationClaimant_Text As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxableAmount_Text As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxAmount_Text As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount_Text As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNet As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRounding As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeduction As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomer As DataDynamics.ActiveReports.Label
    Friend WithEvents txtWithholdingAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountPaid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picSignature As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblFooterNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCashier As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDocumentTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCurrencyCaption As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCurrencyTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblExchangeRate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtExchangeRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblForeignTotal As DataDynamics.ActiveReports.Label
    Friend WithEvents txtForeignTotal As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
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
        Me.txtPrinterName = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaperSource = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtNet = New DataDynamics.ActiveReports.TextBox()
        Me.txtRounding = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeduction = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaid = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.lblCustomer = New DataDynamics.ActiveReports.Label()
        Me.txtWithholdingAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountPaid = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.picSignature = New DataDynamics.ActiveReports.Picture()
        Me.lblFooterNote = New DataDynamics.ActiveReports.Label()
        Me.lblHeaderNote = New DataDynamics.ActiveReports.Label()
        Me.lblCashier = New DataDynamics.ActiveReports.Label()
        Me.lblDocumentTitle = New DataDynamics.ActiveReports.Label()
        Me.lblCurrencyCaption = New DataDynamics.ActiveReports.Label()
        Me.txtCurrencyTotal = New DataDynamics.ActiveReports.TextBox()
        Me.lblExchangeRate = New DataDynamics.ActiveReports.Label()
        Me.txtExchangeRate = New DataDynamics.ActiveReports.TextBox()
        Me.lblForeignTotal = New DataDynamics.ActiveReports.Label()
        Me.txtForeignTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumber_Text = New DataDynamics.ActiveReports.TextBox()
        Me.depositor_Text = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeductionAmount_Text = New DataDynamics.ActiveReports.TextBox()
        Me.txtRelationClaimant_Text = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxableAmount_Text = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxAmount_Text = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalAmount_Text = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.TextBox9, Me.TextBox10, Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.TextBox20, Me.TextBox21, Me.TextBox22, Me.TextBox23, Me.TextBox24, Me.TextBox25, Me.TextBox26, Me.TextBox27, Me.TextBox28, Me.TextBox29, Me.txtPrinterName, Me.txtPaperSource, Me.txtDiscount, Me.txtInvoiceNumber, Me.txtTotal, Me.txtNet, Me.txtRounding, Me.txtDeduction, Me.txtPaid, Me.txtAmountInWords, Me.txtCompanyName, Me.txtRemarks, Me.lblCustomer, Me.txtWithholdingAmount, Me.txtAmountPaid, Me.picLogo, Me.picSignature, Me.lblFooterNote, Me.lblHeaderNote, Me.lblCashier, Me.lblDocumentTitle, Me.lblCurrencyCaption, Me.txtCurrencyTotal, Me.lblExchangeRate, Me.txtExchangeRate, Me.lblForeignTotal, Me.txtForeignTotal})
        Me.PageHeader1.Height = 4.18!
        Me.PageHeader1.Name = "PageHeader1"
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Left = 0.00!
        Me.TextBox1.Top = 0.00!
        Me.TextBox1.Width = 2.40!
        Me.TextBox1.Height = 0.2!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Left = 2.50!
        Me.TextBox2.Top = 0.00!
        Me.TextBox2.Width = 2.40!
        Me.TextBox2.Height = 0.2!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Left = 5.00!
        Me.TextBox3.Top = 0.00!
        Me.TextBox3.Width = 2.40!
        Me.TextBox3.Height = 0.2!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Left = 0.00!
        Me.TextBox4.Top = 0.22!
        Me.TextBox4.Width = 2.40!
        Me.TextBox4.Height = 0.2!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Left = 2.50!
        Me.TextBox5.Top = 0.22!
        Me.TextBox5.Width = 2.40!
        Me.TextBox5.Height = 0.2!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Left = 5.00!
        Me.TextBox6.Top = 0.22!
        Me.TextBox6.Width = 2.40!
        Me.TextBox6.Height = 0.2!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Left = 0.00!
        Me.TextBox7.Top = 0.44!
        Me.TextBox7.Width = 2.40!
        Me.TextBox7.Height = 0.2!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Left = 2.50!
        Me.TextBox8.Top = 0.44!
        Me.TextBox8.Width = 2.40!
        Me.TextBox8.Height = 0.2!
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Left = 5.00!
        Me.TextBox9.Top = 0.44!
        Me.TextBox9.Width = 2.40!
        Me.TextBox9.Height = 0.2!
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Left = 0.00!
        Me.TextBox10.Top = 0.66!
        Me.TextBox10.Width = 2.40!
        Me.TextBox10.Height = 0.2!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Left = 2.50!
        Me.TextBox11.Top = 0.66!
        Me.TextBox11.Width = 2.40!
        Me.TextBox11.Height = 0.2!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Left = 5.00!
        Me.TextBox12.Top = 0.66!
        Me.TextBox12.Width = 2.40!
        Me.TextBox12.Height = 0.2!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Left = 0.00!
        Me.TextBox13.Top = 0.88!
        Me.TextBox13.Width = 2.40!
        Me.TextBox13.Height = 0.2!
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Left = 2.50!
        Me.TextBox14.Top = 0.88!
        Me.TextBox14.Width = 2.40!
        Me.TextBox14.Height = 0.2!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Left = 5.00!
        Me.TextBox15.Top = 0.88!
        Me.TextBox15.Width = 2.40!
        Me.TextBox15.Height = 0.2!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Left = 0.00!
        Me.TextBox16.Top = 1.10!
        Me.TextBox16.Width = 2.40!
        Me.TextBox16.Height = 0.2!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Left = 2.50!
        Me.TextBox17.Top = 1.10!
        Me.TextBox17.Width = 2.40!
        Me.TextBox17.Height = 0.2!
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Left = 5.00!
        Me.TextBox18.Top = 1.10!
        Me.TextBox18.Width = 2.40!
        Me.TextBox18.Height = 0.2!
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Left = 0.00!
        Me.TextBox19.Top = 1.32!
        Me.TextBox19.Width = 2.40!
        Me.TextBox19.Height = 0.2!
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Left = 2.50!
        Me.TextBox20.Top = 1.32!
        Me.TextBox20.Width = 2.40!
        Me.TextBox20.Height = 0.2!
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Left = 5.00!
        Me.TextBox21.Top = 1.32!
        Me.TextBox21.Width = 2.40!
        Me.TextBox21.Height = 0.2!
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Left = 0.00!
        Me.TextBox22.Top = 1.54!
        Me.TextBox22.Width = 2.40!
        Me.TextBox22.Height = 0.2!
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Left = 2.50!
        Me.TextBox23.Top = 1.54!
        Me.TextBox23.Width = 2.40!
        Me.TextBox23.Height = 0.2!
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Left = 5.00!
        Me.TextBox24.Top = 1.54!
        Me.TextBox24.Width = 2.40!
        Me.TextBox24.Height = 0.2!
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Left = 0.00!
        Me.TextBox25.Top = 1.76!
        Me.TextBox25.Width = 2.40!
        Me.TextBox25.Height = 0.2!
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Left = 2.50!
        Me.TextBox26.Top = 1.76!
        Me.TextBox26.Width = 2.40!
        Me.TextBox26.Height = 0.2!
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Left = 5.00!
        Me.TextBox27.Top = 1.76!
        Me.TextBox27.Width = 2.40!
        Me.TextBox27.Height = 0.2!
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Left = 0.00!
        Me.TextBox28.Top = 1.98!
        Me.TextBox28.Width = 2.40!
        Me.TextBox28.Height = 0.2!
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Left = 2.50!
        Me.TextBox29.Top = 1.98!
        Me.TextBox29.Width = 2.40!
        Me.TextBox29.Height = 0.2!
        Me.txtPrinterName.Name = "txtPrinterName"
        Me.txtPrinterName.Left = 5.00!
        Me.txtPrinterName.Top = 1.98!
        Me.txtPrinterName.Width = 2.40!
        Me.txtPrinterName.Height = 0.2!
        Me.txtPaperSource.Name = "txtPaperSource"
        Me.txtPaperSource.Left = 0.00!
        Me.txtPaperSource.Top = 2.20!
        Me.txtPaperSource.Width = 2.40!
        Me.txtPaperSource.Height = 0.2!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 2.50!
        Me.txtDiscount.Top = 2.20!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Left = 5.00!
        Me.txtInvoiceNumber.Top = 2.20!
        Me.txtInvoiceNumber.Width = 2.40!
        Me.txtInvoiceNumber.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 0.00!
        Me.txtTotal.Top = 2.42!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.2!
        Me.txtNet.Name = "txtNet"
        Me.txtNet.Left = 2.50!
        Me.txtNet.Top = 2.42!
        Me.txtNet.Width = 2.40!
        Me.txtNet.Height = 0.2!
        Me.txtRounding.Name = "txtRounding"
        Me.txtRounding.Left = 5.00!
        Me.txtRounding.Top = 2.42!
        Me.txtRounding.Width = 2.40!
        Me.txtRounding.Height = 0.2!
        Me.txtDeduction.Name = "txtDeduction"
        Me.txtDeduction.Left = 0.00!
        Me.txtDeduction.Top = 2.64!
        Me.txtDeduction.Width = 2.40!
        Me.txtDeduction.Height = 0.2!
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Left = 2.50!
        Me.txtPaid.Top = 2.64!
        Me.txtPaid.Width = 2.40!
        Me.txtPaid.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 5.00!
        Me.txtAmountInWords.Top = 2.64!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 0.00!
        Me.txtCompanyName.Top = 2.86!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 2.50!
        Me.txtRemarks.Top = 2.86!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Left = 5.00!
        Me.lblCustomer.Top = 2.86!
        Me.lblCustomer.Width = 2.40!
        Me.lblCustomer.Height = 0.2!
        Me.txtWithholdingAmount.Name = "txtWithholdingAmount"
        Me.txtWithholdingAmount.Left = 0.00!
        Me.txtWithholdingAmount.Top = 3.08!
        Me.txtWithholdingAmount.Width = 2.40!
        Me.txtWithholdingAmount.Height = 0.2!
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.Left = 2.50!
        Me.txtAmountPaid.Top = 3.08!
        Me.txtAmountPaid.Width = 2.40!
        Me.txtAmountPaid.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 5.00!
        Me.picLogo.Top = 3.08!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.picSignature.Name = "picSignature"
        Me.picSignature.Left = 0.00!
        Me.picSignature.Top = 3.30!
        Me.picSignature.Width = 2.40!
        Me.picSignature.Height = 0.2!
        Me.lblFooterNote.Name = "lblFooterNote"
        Me.lblFooterNote.Left = 2.50!
        Me.lblFooterNote.Top = 3.30!
        Me.lblFooterNote.Width = 2.40!
        Me.lblFooterNote.Height = 0.2!
        Me.lblHeaderNote.Name = "lblHeaderNote"
        Me.lblHeaderNote.Left = 5.00!
        Me.lblHeaderNote.Top = 3.30!
        Me.lblHeaderNote.Width = 2.40!
        Me.lblHeaderNote.Height = 0.2!
        Me.lblCashier.Name = "lblCashier"
        Me.lblCashier.Left = 0.00!
        Me.lblCashier.Top = 3.52!
        Me.lblCashier.Width = 2.40!
        Me.lblCashier.Height = 0.2!
        Me.lblDocumentTitle.Name = "lblDocumentTitle"
        Me.lblDocumentTitle.Left = 2.50!
        Me.lblDocumentTitle.Top = 3.52!
        Me.lblDocumentTitle.Width = 2.40!
        Me.lblDocumentTitle.Height = 0.2!
        Me.lblCurrencyCaption.Name = "lblCurrencyCaption"
        Me.lblCurrencyCaption.Left = 5.00!
        Me.lblCurrencyCaption.Top = 3.52!
        Me.lblCurrencyCaption.Width = 2.40!
        Me.lblCurrencyCaption.Height = 0.2!
        Me.txtCurrencyTotal.Name = "txtCurrencyTotal"
        Me.txtCurrencyTotal.Left = 0.00!
        Me.txtCurrencyTotal.Top = 3.74!
        Me.txtCurrencyTotal.Width = 2.40!
        Me.txtCurrencyTotal.Height = 0.2!
        Me.lblExchangeRate.Name = "lblExchangeRate"
        Me.lblExchangeRate.Left = 2.50!
        Me.lblExchangeRate.Top = 3.74!
        Me.lblExchangeRate.Width = 2.40!
        Me.lblExchangeRate.Height = 0.2!
        Me.txtExchangeRate.Name = "txtExchangeRate"
        Me.txtExchangeRate.Left = 5.00!
        Me.txtExchangeRate.Top = 3.74!
        Me.txtExchangeRate.Width = 2.40!
        Me.txtExchangeRate.Height = 0.2!
        Me.lblForeignTotal.Name = "lblForeignTotal"
        Me.lblForeignTotal.Left = 0.00!
        Me.lblForeignTotal.Top = 3.96!
        Me.lblForeignTotal.Width = 2.40!
        Me.lblForeignTotal.Height = 0.2!
        Me.txtForeignTotal.Name = "txtForeignTotal"
        Me.txtForeignTotal.Left = 2.50!
        Me.txtForeignTotal.Top = 3.96!
        Me.txtForeignTotal.Width = 2.40!
        Me.txtForeignTotal.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNumber_Text, Me.depositor_Text, Me.txtDeductionAmount_Text, Me.txtRelationClaimant_Text, Me.txtTaxableAmount_Text, Me.txtTaxAmount_Text, Me.txtTotalAmount_Text})
        Me.Detail1.Height = 0.66!
        Me.Detail1.Name = "Detail1"
        Me.txtNumber_Text.Name = "txtNumber_Text"
        Me.txtNumber_Text.Left = 0.00!
        Me.txtNumber_Text.Top = 0.00!
        Me.txtNumber_Text.Width = 2.40!
        Me.txtNumber_Text.Height = 0.2!
        Me.depositor_Text.Name = "depositor_Text"
        Me.depositor_Text.Left = 2.50!
        Me.depositor_Text.Top = 0.00!
        Me.depositor_Text.Width = 2.40!
        Me.depositor_Text.Height = 0.2!
        Me.txtDeductionAmount_Text.Name = "txtDeductionAmount_Text"
        Me.txtDeductionAmount_Text.Left = 5.00!
        Me.txtDeductionAmount_Text.Top = 0.00!
        Me.txtDeductionAmount_Text.Width = 2.40!
        Me.txtDeductionAmount_Text.Height = 0.2!
        Me.txtRelationClaimant_Text.Name = "txtRelationClaimant_Text"
        Me.txtRelationClaimant_Text.Left = 0.00!
        Me.txtRelationClaimant_Text.Top = 0.22!
        Me.txtRelationClaimant_Text.Width = 2.40!
        Me.txtRelationClaimant_Text.Height = 0.2!
        Me.txtTaxableAmount_Text.Name = "txtTaxableAmount_Text"
        Me.txtTaxableAmount_Text.Left = 2.50!
        Me.txtTaxableAmount_Text.Top = 0.22!
        Me.txtTaxableAmount_Text.Width = 2.40!
        Me.txtTaxableAmount_Text.Height = 0.2!
        Me.txtTaxAmount_Text.Name = "txtTaxAmount_Text"
        Me.txtTaxAmount_Text.Left = 5.00!
        Me.txtTaxAmount_Text.Top = 0.22!
        Me.txtTaxAmount_Text.Width = 2.40!
        Me.txtTaxAmount_Text.Height = 0.2!
        Me.txtTotalAmount_Text.Name = "txtTotalAmount_Text"
        Me.txtTotalAmount_Text.Left = 0.00!
        Me.txtTotalAmount_Text.Top = 0.44!
        Me.txtTotalAmount_Text.Width = 2.40!
        Me.txtTotalAmount_Text.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
