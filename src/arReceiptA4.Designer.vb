Partial Public Class arReceiptA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter

    Friend WithEvents chkBank As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkCredit As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblCheckNumber As DataDynamics.ActiveReports.Label
    Friend WithEvents lblChequeDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblChequeNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDueDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDate2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVatPercent As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents rtbDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAdvance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountL As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBankName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCheckNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChequeDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChequeNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClient As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDetail01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDetail02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEmpName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooterNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader09 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeader24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNarration As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPayableAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRowNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnitPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVatAmount As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.lblCheckNumber = New DataDynamics.ActiveReports.Label()
        Me.lblDueDate = New DataDynamics.ActiveReports.Label()
        Me.lblInvDate = New DataDynamics.ActiveReports.Label()
        Me.rtbDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtAccountNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressValue = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountL = New DataDynamics.ActiveReports.TextBox()
        Me.txtBankName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCheckNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtClient = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtDetail01 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDetail02 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtEmpName = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader01 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader02 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader03 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader04 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader05 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader06 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader07 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader08 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader09 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader10 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader11 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader12 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader13 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader14 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader15 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader16 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader17 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader18 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader19 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader20 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader21 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader22 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader23 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader24 = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtName = New DataDynamics.ActiveReports.TextBox()
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtRowNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxRate = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnitPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.chkCash = New DataDynamics.ActiveReports.CheckBox()
        Me.chkCheque = New DataDynamics.ActiveReports.CheckBox()
        Me.chkBank = New DataDynamics.ActiveReports.CheckBox()
        Me.chkCredit = New DataDynamics.ActiveReports.CheckBox()
        Me.lblChequeDate = New DataDynamics.ActiveReports.Label()
        Me.lblChequeNo = New DataDynamics.ActiveReports.Label()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblPrintDate = New DataDynamics.ActiveReports.Label()
        Me.lblPrintDate2 = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptTitle = New DataDynamics.ActiveReports.Label()
        Me.lblVatPercent = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtAdvance = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox()
        Me.txtChequeDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtChequeNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooterNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtNarration = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtPayableAccount = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptId = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtVatAmount = New DataDynamics.ActiveReports.TextBox()
        '
        'HeaderSection
        '
        Me.HeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAddress, Me.lblCheckNumber, Me.lblDueDate, Me.lblInvDate, Me.rtbDescription, Me.txtAccountNumber, Me.txtAddressValue, Me.txtAmountL, Me.txtBankName, Me.txtCheckNumber, Me.txtClient, Me.txtCompanyName, Me.txtCompanyNote, Me.txtCompanyTitle, Me.txtDetail01, Me.txtDetail02, Me.txtDueDate, Me.txtEmpName, Me.txtHeader01, Me.txtHeader02, Me.txtHeader03, Me.txtHeader04, Me.txtHeader05, Me.txtHeader06, Me.txtHeader07, Me.txtHeader08, Me.txtHeader09, Me.txtHeader10, Me.txtHeader11, Me.txtHeader12, Me.txtHeader13, Me.txtHeader14, Me.txtHeader15, Me.txtHeader16, Me.txtHeader17, Me.txtHeader18, Me.txtHeader19, Me.txtHeader20, Me.txtHeader21, Me.txtHeader22, Me.txtHeader23, Me.txtHeader24, Me.txtInvDate, Me.txtName, Me.txtPhone, Me.txtReference, Me.txtTaxNumber})
        Me.HeaderSection.Height = 3.57!
        Me.HeaderSection.Name = "HeaderSection"
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 0.00!
        Me.txtAddress.Top = 0.00!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.lblCheckNumber.Name = "lblCheckNumber"
        Me.lblCheckNumber.Left = 2.50!
        Me.lblCheckNumber.Top = 0.00!
        Me.lblCheckNumber.Width = 2.40!
        Me.lblCheckNumber.Height = 0.2!
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Left = 5.00!
        Me.lblDueDate.Top = 0.00!
        Me.lblDueDate.Width = 2.40!
        Me.lblDueDate.Height = 0.2!
        Me.lblInvDate.Name = "lblInvDate"
        Me.lblInvDate.Left = 0.00!
        Me.lblInvDate.Top = 0.22!
        Me.lblInvDate.Width = 2.40!
        Me.lblInvDate.Height = 0.2!
        Me.rtbDescription.Name = "rtbDescription"
        Me.rtbDescription.Left = 2.50!
        Me.rtbDescription.Top = 0.22!
        Me.rtbDescription.Width = 2.40!
        Me.rtbDescription.Height = 0.2!
        Me.txtAccountNumber.Name = "txtAccountNumber"
        Me.txtAccountNumber.Left = 5.00!
        Me.txtAccountNumber.Top = 0.22!
        Me.txtAccountNumber.Width = 2.40!
        Me.txtAccountNumber.Height = 0.2!
        Me.txtAddressValue.Name = "txtAddressValue"
        Me.txtAddressValue.Left = 0.00!
        Me.txtAddressValue.Top = 0.44!
        Me.txtAddressValue.Width = 2.40!
        Me.txtAddressValue.Height = 0.2!
        Me.txtAmountL.Name = "txtAmountL"
        Me.txtAmountL.Left = 2.50!
        Me.txtAmountL.Top = 0.44!
        Me.txtAmountL.Width = 2.40!
        Me.txtAmountL.Height = 0.2!
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Left = 5.00!
        Me.txtBankName.Top = 0.44!
        Me.txtBankName.Width = 2.40!
        Me.txtBankName.Height = 0.2!
        Me.txtCheckNumber.Name = "txtCheckNumber"
        Me.txtCheckNumber.Left = 0.00!
        Me.txtCheckNumber.Top = 0.66!
        Me.txtCheckNumber.Width = 2.40!
        Me.txtCheckNumber.Height = 0.2!
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Left = 2.50!
        Me.txtClient.Top = 0.66!
        Me.txtClient.Width = 2.40!
        Me.txtClient.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 5.00!
        Me.txtCompanyName.Top = 0.66!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtCompanyNote.Name = "txtCompanyNote"
        Me.txtCompanyNote.Left = 0.00!
        Me.txtCompanyNote.Top = 0.88!
        Me.txtCompanyNote.Width = 2.40!
        Me.txtCompanyNote.Height = 0.2!
        Me.txtCompanyTitle.Name = "txtCompanyTitle"
        Me.txtCompanyTitle.Left = 2.50!
        Me.txtCompanyTitle.Top = 0.88!
        Me.txtCompanyTitle.Width = 2.40!
        Me.txtCompanyTitle.Height = 0.2!
        Me.txtDetail01.Name = "txtDetail01"
        Me.txtDetail01.Left = 5.00!
        Me.txtDetail01.Top = 0.88!
        Me.txtDetail01.Width = 2.40!
        Me.txtDetail01.Height = 0.2!
        Me.txtDetail02.Name = "txtDetail02"
        Me.txtDetail02.Left = 0.00!
        Me.txtDetail02.Top = 1.10!
        Me.txtDetail02.Width = 2.40!
        Me.txtDetail02.Height = 0.2!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 2.50!
        Me.txtDueDate.Top = 1.10!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.2!
        Me.txtEmpName.Name = "txtEmpName"
        Me.txtEmpName.Left = 5.00!
        Me.txtEmpName.Top = 1.10!
        Me.txtEmpName.Width = 2.40!
        Me.txtEmpName.Height = 0.2!
        Me.txtHeader01.Name = "txtHeader01"
        Me.txtHeader01.Left = 0.00!
        Me.txtHeader01.Top = 1.32!
        Me.txtHeader01.Width = 2.40!
        Me.txtHeader01.Height = 0.2!
        Me.txtHeader02.Name = "txtHeader02"
        Me.txtHeader02.Left = 2.50!
        Me.txtHeader02.Top = 1.32!
        Me.txtHeader02.Width = 2.40!
        Me.txtHeader02.Height = 0.2!
        Me.txtHeader03.Name = "txtHeader03"
        Me.txtHeader03.Left = 5.00!
        Me.txtHeader03.Top = 1.32!
        Me.txtHeader03.Width = 2.40!
        Me.txtHeader03.Height = 0.2!
        Me.txtHeader04.Name = "txtHeader04"
        Me.txtHeader04.Left = 0.00!
        Me.txtHeader04.Top = 1.54!
        Me.txtHeader04.Width = 2.40!
        Me.txtHeader04.Height = 0.2!
        Me.txtHeader05.Name = "txtHeader05"
        Me.txtHeader05.Left = 2.50!
        Me.txtHeader05.Top = 1.54!
        Me.txtHeader05.Width = 2.40!
        Me.txtHeader05.Height = 0.2!
        Me.txtHeader06.Name = "txtHeader06"
        Me.txtHeader06.Left = 5.00!
        Me.txtHeader06.Top = 1.54!
        Me.txtHeader06.Width = 2.40!
        Me.txtHeader06.Height = 0.2!
        Me.txtHeader07.Name = "txtHeader07"
        Me.txtHeader07.Left = 0.00!
        Me.txtHeader07.Top = 1.76!
        Me.txtHeader07.Width = 2.40!
        Me.txtHeader07.Height = 0.2!
        Me.txtHeader08.Name = "txtHeader08"
        Me.txtHeader08.Left = 2.50!
        Me.txtHeader08.Top = 1.76!
        Me.txtHeader08.Width = 2.40!
        Me.txtHeader08.Height = 0.2!
        Me.txtHeader09.Name = "txtHeader09"
        Me.txtHeader09.Left = 5.00!
        Me.txtHeader09.Top = 1.76!
        Me.txtHeader09.Width = 2.40!
        Me.txtHeader09.Height = 0.2!
        Me.txtHeader10.Name = "txtHeader10"
        Me.txtHeader10.Left = 0.00!
        Me.txtHeader10.Top = 1.98!
        Me.txtHeader10.Width = 2.40!
        Me.txtHeader10.Height = 0.2!
        Me.txtHeader11.Name = "txtHeader11"
        Me.txtHeader11.Left = 2.50!
        Me.txtHeader11.Top = 1.98!
        Me.txtHeader11.Width = 2.40!
        Me.txtHeader11.Height = 0.2!
        Me.txtHeader12.Name = "txtHeader12"
        Me.txtHeader12.Left = 5.00!
        Me.txtHeader12.Top = 1.98!
        Me.txtHeader12.Width = 2.40!
        Me.txtHeader12.Height = 0.2!
        Me.txtHeader13.Name = "txtHeader13"
        Me.txtHeader13.Left = 0.00!
        Me.txtHeader13.Top = 2.20!
        Me.txtHeader13.Width = 2.40!
        Me.txtHeader13.Height = 0.2!
        Me.txtHeader14.Name = "txtHeader14"
        Me.txtHeader14.Left = 2.50!
        Me.txtHeader14.Top = 2.20!
        Me.txtHeader14.Width = 2.40!
        Me.txtHeader14.Height = 0.2!
        Me.txtHeader15.Name = "txtHeader15"
        Me.txtHeader15.Left = 5.00!
        Me.txtHeader15.Top = 2.20!
        Me.txtHeader15.Width = 2.40!
        Me.txtHeader15.Height = 0.2!
        Me.txtHeader16.Name = "txtHeader16"
        Me.txtHeader16.Left = 0.00!
        Me.txtHeader16.Top = 2.42!
        Me.txtHeader16.Width = 2.40!
        Me.txtHeader16.Height = 0.2!
        Me.txtHeader17.Name = "txtHeader17"
        Me.txtHeader17.Left = 2.50!
        Me.txtHeader17.Top = 2.42!
        Me.txtHeader17.Width = 2.40!
        Me.txtHeader17.Height = 0.2!
        Me.txtHeader18.Name = "txtHeader18"
        Me.txtHeader18.Left = 5.00!
        Me.txtHeader18.Top = 2.42!
        Me.txtHeader18.Width = 2.40!
        Me.txtHeader18.Height = 0.2!
        Me.txtHeader19.Name = "txtHeader19"
        Me.txtHeader19.Left = 0.00!
        Me.txtHeader19.Top = 2.64!
        Me.txtHeader19.Width = 2.40!
        Me.txtHeader19.Height = 0.2!
        Me.txtHeader20.Name = "txtHeader20"
        Me.txtHeader20.Left = 2.50!
        Me.txtHeader20.Top = 2.64!
        Me.txtHeader20.Width = 2.40!
        Me.txtHeader20.Height = 0.2!
        Me.txtHeader21.Name = "txtHeader21"
        Me.txtHeader21.Left = 5.00!
        Me.txtHeader21.Top = 2.64!
        Me.txtHeader21.Width = 2.40!
        Me.txtHeader21.Height = 0.2!
        Me.txtHeader22.Name = "txtHeader22"
        Me.txtHeader22.Left = 0.00!
        Me.txtHeader22.Top = 2.86!
        Me.txtHeader22.Width = 2.40!
        Me.txtHeader22.Height = 0.2!
        Me.txtHeader23.Name = "txtHeader23"
        Me.txtHeader23.Left = 2.50!
        Me.txtHeader23.Top = 2.86!
        Me.txtHeader23.Width = 2.40!
        Me.txtHeader23.Height = 0.2!
        Me.txtHeader24.Name = "txtHeader24"
        Me.txtHeader24.Left = 5.00!
        Me.txtHeader24.Top = 2.86!
        Me.txtHeader24.Width = 2.40!
        Me.txtHeader24.Height = 0.2!
        Me.txtInvDate.Name = "txtInvDate"
        Me.txtInvDate.Left = 0.00!
        Me.txtInvDate.Top = 3.08!
        Me.txtInvDate.Width = 2.40!
        Me.txtInvDate.Height = 0.2!
        Me.txtName.Name = "txtName"
        Me.txtName.Left = 2.50!
        Me.txtName.Top = 3.08!
        Me.txtName.Width = 2.40!
        Me.txtName.Height = 0.2!
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Left = 5.00!
        Me.txtPhone.Top = 3.08!
        Me.txtPhone.Width = 2.40!
        Me.txtPhone.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 0.00!
        Me.txtReference.Top = 3.30!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.txtTaxNumber.Name = "txtTaxNumber"
        Me.txtTaxNumber.Left = 2.50!
        Me.txtTaxNumber.Top = 3.30!
        Me.txtTaxNumber.Width = 2.40!
        Me.txtTaxNumber.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAmount, Me.txtUnit, Me.txtDescription, Me.txtQuantity, Me.txtRowNumber, Me.txtTaxRate, Me.txtUnitPrice})
        Me.Detail1.Height = 0.71!
        Me.Detail1.Name = "Detail1"
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 0.00!
        Me.txtAmount.Top = 0.00!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 2.50!
        Me.txtUnit.Top = 0.00!
        Me.txtUnit.Width = 2.40!
        Me.txtUnit.Height = 0.2!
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
        Me.txtRowNumber.Name = "txtRowNumber"
        Me.txtRowNumber.Left = 2.50!
        Me.txtRowNumber.Top = 0.22!
        Me.txtRowNumber.Width = 2.40!
        Me.txtRowNumber.Height = 0.2!
        Me.txtTaxRate.Name = "txtTaxRate"
        Me.txtTaxRate.Left = 5.00!
        Me.txtTaxRate.Top = 0.22!
        Me.txtTaxRate.Width = 2.40!
        Me.txtTaxRate.Height = 0.2!
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.txtUnitPrice.Left = 0.00!
        Me.txtUnitPrice.Top = 0.44!
        Me.txtUnitPrice.Width = 2.40!
        Me.txtUnitPrice.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDiscount, Me.chkCash, Me.chkCheque, Me.chkBank, Me.chkCredit, Me.lblChequeDate, Me.lblChequeNo, Me.lblCompanyName, Me.lblPrintDate, Me.lblPrintDate2, Me.lblReceiptTitle, Me.lblVatPercent, Me.picLogo, Me.txtAdvance, Me.txtAmountInWords, Me.txtBalance, Me.txtChequeDate, Me.txtChequeNo, Me.txtFooterNote, Me.txtNarration, Me.txtNetAmount, Me.txtPayableAccount, Me.txtReceiptId, Me.txtTotalAmount, Me.txtVatAmount})
        Me.PageFooter1.Height = 2.03!
        Me.PageFooter1.Name = "PageFooter1"
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.chkCash.Name = "chkCash"
        Me.chkCash.Left = 2.50!
        Me.chkCash.Top = 0.00!
        Me.chkCash.Width = 2.40!
        Me.chkCash.Height = 0.2!
        Me.chkCheque.Name = "chkCheque"
        Me.chkCheque.Left = 5.00!
        Me.chkCheque.Top = 0.00!
        Me.chkCheque.Width = 2.40!
        Me.chkCheque.Height = 0.2!
        Me.chkBank.Name = "chkBank"
        Me.chkBank.Left = 0.00!
        Me.chkBank.Top = 0.22!
        Me.chkBank.Width = 2.40!
        Me.chkBank.Height = 0.2!
        Me.chkCredit.Name = "chkCredit"
        Me.chkCredit.Left = 2.50!
        Me.chkCredit.Top = 0.22!
        Me.chkCredit.Width = 2.40!
        Me.chkCredit.Height = 0.2!
        Me.lblChequeDate.Name = "lblChequeDate"
        Me.lblChequeDate.Left = 5.00!
        Me.lblChequeDate.Top = 0.22!
        Me.lblChequeDate.Width = 2.40!
        Me.lblChequeDate.Height = 0.2!
        Me.lblChequeNo.Name = "lblChequeNo"
        Me.lblChequeNo.Left = 0.00!
        Me.lblChequeNo.Top = 0.44!
        Me.lblChequeNo.Width = 2.40!
        Me.lblChequeNo.Height = 0.2!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Left = 2.50!
        Me.lblCompanyName.Top = 0.44!
        Me.lblCompanyName.Width = 2.40!
        Me.lblCompanyName.Height = 0.2!
        Me.lblPrintDate.Name = "lblPrintDate"
        Me.lblPrintDate.Left = 5.00!
        Me.lblPrintDate.Top = 0.44!
        Me.lblPrintDate.Width = 2.40!
        Me.lblPrintDate.Height = 0.2!
        Me.lblPrintDate2.Name = "lblPrintDate2"
        Me.lblPrintDate2.Left = 0.00!
        Me.lblPrintDate2.Top = 0.66!
        Me.lblPrintDate2.Width = 2.40!
        Me.lblPrintDate2.Height = 0.2!
        Me.lblReceiptTitle.Name = "lblReceiptTitle"
        Me.lblReceiptTitle.Left = 2.50!
        Me.lblReceiptTitle.Top = 0.66!
        Me.lblReceiptTitle.Width = 2.40!
        Me.lblReceiptTitle.Height = 0.2!
        Me.lblVatPercent.Name = "lblVatPercent"
        Me.lblVatPercent.Left = 5.00!
        Me.lblVatPercent.Top = 0.66!
        Me.lblVatPercent.Width = 2.40!
        Me.lblVatPercent.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 0.88!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.Left = 2.50!
        Me.txtAdvance.Top = 0.88!
        Me.txtAdvance.Width = 2.40!
        Me.txtAdvance.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 5.00!
        Me.txtAmountInWords.Top = 0.88!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Left = 0.00!
        Me.txtBalance.Top = 1.10!
        Me.txtBalance.Width = 2.40!
        Me.txtBalance.Height = 0.2!
        Me.txtChequeDate.Name = "txtChequeDate"
        Me.txtChequeDate.Left = 2.50!
        Me.txtChequeDate.Top = 1.10!
        Me.txtChequeDate.Width = 2.40!
        Me.txtChequeDate.Height = 0.2!
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Left = 5.00!
        Me.txtChequeNo.Top = 1.10!
        Me.txtChequeNo.Width = 2.40!
        Me.txtChequeNo.Height = 0.2!
        Me.txtFooterNote.Name = "txtFooterNote"
        Me.txtFooterNote.Left = 0.00!
        Me.txtFooterNote.Top = 1.32!
        Me.txtFooterNote.Width = 2.40!
        Me.txtFooterNote.Height = 0.2!
        Me.txtNarration.Name = "txtNarration"
        Me.txtNarration.Left = 2.50!
        Me.txtNarration.Top = 1.32!
        Me.txtNarration.Width = 2.40!
        Me.txtNarration.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 5.00!
        Me.txtNetAmount.Top = 1.32!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtPayableAccount.Name = "txtPayableAccount"
        Me.txtPayableAccount.Left = 0.00!
        Me.txtPayableAccount.Top = 1.54!
        Me.txtPayableAccount.Width = 2.40!
        Me.txtPayableAccount.Height = 0.2!
        Me.txtReceiptId.Name = "txtReceiptId"
        Me.txtReceiptId.Left = 2.50!
        Me.txtReceiptId.Top = 1.54!
        Me.txtReceiptId.Width = 2.40!
        Me.txtReceiptId.Height = 0.2!
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Left = 5.00!
        Me.txtTotalAmount.Top = 1.54!
        Me.txtTotalAmount.Width = 2.40!
        Me.txtTotalAmount.Height = 0.2!
        Me.txtVatAmount.Name = "txtVatAmount"
        Me.txtVatAmount.Left = 0.00!
        Me.txtVatAmount.Top = 1.76!
        Me.txtVatAmount.Width = 2.40!
        Me.txtVatAmount.Height = 0.2!
        Me.Sections.Add(Me.HeaderSection)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
