Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Partial Public Class arReceiptA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader1 As PageHeader
    Private WithEvents Detail1 As Detail
    Private WithEvents PageFooter1 As PageFooter

    Friend WithEvents barcodeReceiptNumber As DataDynamics.ActiveReports.Barcode
    Friend WithEvents chkCard As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkCheck As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblBank As DataDynamics.ActiveReports.Label
    Friend WithEvents lblChequeDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCopy As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCustomer As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDocumentNumber As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooterNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeaderNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReference As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVatLine As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVatNumber As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picStamp As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccount2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccount3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddr3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress1_1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress2_2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress3_3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAdvance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChequeDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCitySt As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCityState2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCityState3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyEmail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCurrency As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomer3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDate1999 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDetails As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDocumentId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooterText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoice1999 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItemDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItemNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtName2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentDetails As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentMethod As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentTerms As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceivedFrom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxWithheld As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTel2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTel3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTowards As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnitPrice As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.barcodeReceiptNumber = New DataDynamics.ActiveReports.Barcode()
        Me.lblChequeDate = New DataDynamics.ActiveReports.Label()
        Me.lblCopy = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptDate = New DataDynamics.ActiveReports.Label()
        Me.lblTitle = New DataDynamics.ActiveReports.Label()
        Me.txtAccount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAccount2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAccount3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddr3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress1_1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress2_2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress3_3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtChequeDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtCitySt = New DataDynamics.ActiveReports.TextBox()
        Me.txtCityState2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCityState3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyEmail = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtCurrency = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomer = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomer3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtDate1999 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDetails = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoice = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoice1999 = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtItemDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtName2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentDetails = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentMethod = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceivedFrom = New DataDynamics.ActiveReports.TextBox()
        Me.txtTel = New DataDynamics.ActiveReports.TextBox()
        Me.txtTel2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTel3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTowards = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemark = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtItemNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnitPrice = New DataDynamics.ActiveReports.TextBox()
        Me.chkCash = New DataDynamics.ActiveReports.CheckBox()
        Me.chkTransfer = New DataDynamics.ActiveReports.CheckBox()
        Me.txtBank = New DataDynamics.ActiveReports.TextBox()
        Me.chkCard = New DataDynamics.ActiveReports.CheckBox()
        Me.chkCheck = New DataDynamics.ActiveReports.CheckBox()
        Me.lblBank = New DataDynamics.ActiveReports.Label()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblCustomer = New DataDynamics.ActiveReports.Label()
        Me.lblDocumentNumber = New DataDynamics.ActiveReports.Label()
        Me.lblFooterNote = New DataDynamics.ActiveReports.Label()
        Me.lblHeaderNote = New DataDynamics.ActiveReports.Label()
        Me.lblReference = New DataDynamics.ActiveReports.Label()
        Me.lblVatLine = New DataDynamics.ActiveReports.Label()
        Me.lblVatNumber = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.picStamp = New DataDynamics.ActiveReports.Picture()
        Me.txtAdvance = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox()
        Me.txtDocumentId = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooterText = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaid = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentTerms = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxWithheld = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.barcodeReceiptNumber, Me.lblChequeDate, Me.lblCopy, Me.lblReceiptDate, Me.lblTitle, Me.txtAccount, Me.txtAccount2, Me.txtAccount3, Me.txtAddr3, Me.txtAddress1, Me.txtAddress1_1, Me.txtAddress2, Me.txtAddress2_2, Me.txtAddress3, Me.txtAddress3_3, Me.txtChequeDate, Me.txtCitySt, Me.txtCityState2, Me.txtCityState3, Me.txtCompanyEmail, Me.txtCompanyName, Me.txtCompanyPhone, Me.txtCurrency, Me.txtCustomer, Me.txtCustomer3, Me.txtCustomerName, Me.txtDate1999, Me.txtDetails, Me.txtInvoice, Me.txtInvoice1999, Me.txtInvoiceDate, Me.txtItemDate, Me.txtName2, Me.txtPaymentDetails, Me.txtPaymentMethod, Me.txtReceiptDate, Me.txtReceiptNumber, Me.txtReceivedFrom, Me.txtTel, Me.txtTel2, Me.txtTel3, Me.txtTowards})
        Me.PageHeader1.Height = 3.13!
        Me.PageHeader1.Name = "PageHeader1"
        Me.barcodeReceiptNumber.Name = "barcodeReceiptNumber"
        Me.barcodeReceiptNumber.Left = 0.00!
        Me.barcodeReceiptNumber.Top = 0.00!
        Me.barcodeReceiptNumber.Width = 2.40!
        Me.barcodeReceiptNumber.Height = 0.2!
        Me.lblChequeDate.Name = "lblChequeDate"
        Me.lblChequeDate.Left = 2.50!
        Me.lblChequeDate.Top = 0.00!
        Me.lblChequeDate.Width = 2.40!
        Me.lblChequeDate.Height = 0.2!
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Left = 5.00!
        Me.lblCopy.Top = 0.00!
        Me.lblCopy.Width = 2.40!
        Me.lblCopy.Height = 0.2!
        Me.lblReceiptDate.Name = "lblReceiptDate"
        Me.lblReceiptDate.Left = 0.00!
        Me.lblReceiptDate.Top = 0.22!
        Me.lblReceiptDate.Width = 2.40!
        Me.lblReceiptDate.Height = 0.2!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Left = 2.50!
        Me.lblTitle.Top = 0.22!
        Me.lblTitle.Width = 2.40!
        Me.lblTitle.Height = 0.2!
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Left = 5.00!
        Me.txtAccount.Top = 0.22!
        Me.txtAccount.Width = 2.40!
        Me.txtAccount.Height = 0.2!
        Me.txtAccount2.Name = "txtAccount2"
        Me.txtAccount2.Left = 0.00!
        Me.txtAccount2.Top = 0.44!
        Me.txtAccount2.Width = 2.40!
        Me.txtAccount2.Height = 0.2!
        Me.txtAccount3.Name = "txtAccount3"
        Me.txtAccount3.Left = 2.50!
        Me.txtAccount3.Top = 0.44!
        Me.txtAccount3.Width = 2.40!
        Me.txtAccount3.Height = 0.2!
        Me.txtAddr3.Name = "txtAddr3"
        Me.txtAddr3.Left = 5.00!
        Me.txtAddr3.Top = 0.44!
        Me.txtAddr3.Width = 2.40!
        Me.txtAddr3.Height = 0.2!
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Left = 0.00!
        Me.txtAddress1.Top = 0.66!
        Me.txtAddress1.Width = 2.40!
        Me.txtAddress1.Height = 0.2!
        Me.txtAddress1_1.Name = "txtAddress1_1"
        Me.txtAddress1_1.Left = 2.50!
        Me.txtAddress1_1.Top = 0.66!
        Me.txtAddress1_1.Width = 2.40!
        Me.txtAddress1_1.Height = 0.2!
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Left = 5.00!
        Me.txtAddress2.Top = 0.66!
        Me.txtAddress2.Width = 2.40!
        Me.txtAddress2.Height = 0.2!
        Me.txtAddress2_2.Name = "txtAddress2_2"
        Me.txtAddress2_2.Left = 0.00!
        Me.txtAddress2_2.Top = 0.88!
        Me.txtAddress2_2.Width = 2.40!
        Me.txtAddress2_2.Height = 0.2!
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Left = 2.50!
        Me.txtAddress3.Top = 0.88!
        Me.txtAddress3.Width = 2.40!
        Me.txtAddress3.Height = 0.2!
        Me.txtAddress3_3.Name = "txtAddress3_3"
        Me.txtAddress3_3.Left = 5.00!
        Me.txtAddress3_3.Top = 0.88!
        Me.txtAddress3_3.Width = 2.40!
        Me.txtAddress3_3.Height = 0.2!
        Me.txtChequeDate.Name = "txtChequeDate"
        Me.txtChequeDate.Left = 0.00!
        Me.txtChequeDate.Top = 1.10!
        Me.txtChequeDate.Width = 2.40!
        Me.txtChequeDate.Height = 0.2!
        Me.txtCitySt.Name = "txtCitySt"
        Me.txtCitySt.Left = 2.50!
        Me.txtCitySt.Top = 1.10!
        Me.txtCitySt.Width = 2.40!
        Me.txtCitySt.Height = 0.2!
        Me.txtCityState2.Name = "txtCityState2"
        Me.txtCityState2.Left = 5.00!
        Me.txtCityState2.Top = 1.10!
        Me.txtCityState2.Width = 2.40!
        Me.txtCityState2.Height = 0.2!
        Me.txtCityState3.Name = "txtCityState3"
        Me.txtCityState3.Left = 0.00!
        Me.txtCityState3.Top = 1.32!
        Me.txtCityState3.Width = 2.40!
        Me.txtCityState3.Height = 0.2!
        Me.txtCompanyEmail.Name = "txtCompanyEmail"
        Me.txtCompanyEmail.Left = 2.50!
        Me.txtCompanyEmail.Top = 1.32!
        Me.txtCompanyEmail.Width = 2.40!
        Me.txtCompanyEmail.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 5.00!
        Me.txtCompanyName.Top = 1.32!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtCompanyPhone.Name = "txtCompanyPhone"
        Me.txtCompanyPhone.Left = 0.00!
        Me.txtCompanyPhone.Top = 1.54!
        Me.txtCompanyPhone.Width = 2.40!
        Me.txtCompanyPhone.Height = 0.2!
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Left = 2.50!
        Me.txtCurrency.Top = 1.54!
        Me.txtCurrency.Width = 2.40!
        Me.txtCurrency.Height = 0.2!
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Left = 5.00!
        Me.txtCustomer.Top = 1.54!
        Me.txtCustomer.Width = 2.40!
        Me.txtCustomer.Height = 0.2!
        Me.txtCustomer3.Name = "txtCustomer3"
        Me.txtCustomer3.Left = 0.00!
        Me.txtCustomer3.Top = 1.76!
        Me.txtCustomer3.Width = 2.40!
        Me.txtCustomer3.Height = 0.2!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 2.50!
        Me.txtCustomerName.Top = 1.76!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.2!
        Me.txtDate1999.Name = "txtDate1999"
        Me.txtDate1999.Left = 5.00!
        Me.txtDate1999.Top = 1.76!
        Me.txtDate1999.Width = 2.40!
        Me.txtDate1999.Height = 0.2!
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.Left = 0.00!
        Me.txtDetails.Top = 1.98!
        Me.txtDetails.Width = 2.40!
        Me.txtDetails.Height = 0.2!
        Me.txtInvoice.Name = "txtInvoice"
        Me.txtInvoice.Left = 2.50!
        Me.txtInvoice.Top = 1.98!
        Me.txtInvoice.Width = 2.40!
        Me.txtInvoice.Height = 0.2!
        Me.txtInvoice1999.Name = "txtInvoice1999"
        Me.txtInvoice1999.Left = 5.00!
        Me.txtInvoice1999.Top = 1.98!
        Me.txtInvoice1999.Width = 2.40!
        Me.txtInvoice1999.Height = 0.2!
        Me.txtInvoiceDate.Name = "txtInvoiceDate"
        Me.txtInvoiceDate.Left = 0.00!
        Me.txtInvoiceDate.Top = 2.20!
        Me.txtInvoiceDate.Width = 2.40!
        Me.txtInvoiceDate.Height = 0.2!
        Me.txtItemDate.Name = "txtItemDate"
        Me.txtItemDate.Left = 2.50!
        Me.txtItemDate.Top = 2.20!
        Me.txtItemDate.Width = 2.40!
        Me.txtItemDate.Height = 0.2!
        Me.txtName2.Name = "txtName2"
        Me.txtName2.Left = 5.00!
        Me.txtName2.Top = 2.20!
        Me.txtName2.Width = 2.40!
        Me.txtName2.Height = 0.2!
        Me.txtPaymentDetails.Name = "txtPaymentDetails"
        Me.txtPaymentDetails.Left = 0.00!
        Me.txtPaymentDetails.Top = 2.42!
        Me.txtPaymentDetails.Width = 2.40!
        Me.txtPaymentDetails.Height = 0.2!
        Me.txtPaymentMethod.Name = "txtPaymentMethod"
        Me.txtPaymentMethod.Left = 2.50!
        Me.txtPaymentMethod.Top = 2.42!
        Me.txtPaymentMethod.Width = 2.40!
        Me.txtPaymentMethod.Height = 0.2!
        Me.txtReceiptDate.Name = "txtReceiptDate"
        Me.txtReceiptDate.Left = 5.00!
        Me.txtReceiptDate.Top = 2.42!
        Me.txtReceiptDate.Width = 2.40!
        Me.txtReceiptDate.Height = 0.2!
        Me.txtReceiptNumber.Name = "txtReceiptNumber"
        Me.txtReceiptNumber.Left = 0.00!
        Me.txtReceiptNumber.Top = 2.64!
        Me.txtReceiptNumber.Width = 2.40!
        Me.txtReceiptNumber.Height = 0.2!
        Me.txtReceivedFrom.Name = "txtReceivedFrom"
        Me.txtReceivedFrom.Left = 2.50!
        Me.txtReceivedFrom.Top = 2.64!
        Me.txtReceivedFrom.Width = 2.40!
        Me.txtReceivedFrom.Height = 0.2!
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Left = 5.00!
        Me.txtTel.Top = 2.64!
        Me.txtTel.Width = 2.40!
        Me.txtTel.Height = 0.2!
        Me.txtTel2.Name = "txtTel2"
        Me.txtTel2.Left = 0.00!
        Me.txtTel2.Top = 2.86!
        Me.txtTel2.Width = 2.40!
        Me.txtTel2.Height = 0.2!
        Me.txtTel3.Name = "txtTel3"
        Me.txtTel3.Left = 2.50!
        Me.txtTel3.Top = 2.86!
        Me.txtTel3.Width = 2.40!
        Me.txtTel3.Height = 0.2!
        Me.txtTowards.Name = "txtTowards"
        Me.txtTowards.Left = 5.00!
        Me.txtTowards.Top = 2.86!
        Me.txtTowards.Width = 2.40!
        Me.txtTowards.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRemark, Me.txtDiscount, Me.txtAmount, Me.txtDescription, Me.txtItemNo, Me.txtQuantity, Me.txtUnitPrice})
        Me.Detail1.Height = 0.71!
        Me.Detail1.Name = "Detail1"
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Left = 0.00!
        Me.txtRemark.Top = 0.00!
        Me.txtRemark.Width = 2.40!
        Me.txtRemark.Height = 0.2!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 2.50!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 5.00!
        Me.txtAmount.Top = 0.00!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 0.00!
        Me.txtDescription.Top = 0.22!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.2!
        Me.txtItemNo.Name = "txtItemNo"
        Me.txtItemNo.Left = 2.50!
        Me.txtItemNo.Top = 0.22!
        Me.txtItemNo.Width = 2.40!
        Me.txtItemNo.Height = 0.2!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 5.00!
        Me.txtQuantity.Top = 0.22!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.2!
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.txtUnitPrice.Left = 0.00!
        Me.txtUnitPrice.Top = 0.44!
        Me.txtUnitPrice.Width = 2.40!
        Me.txtUnitPrice.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.chkCash, Me.chkTransfer, Me.txtBank, Me.chkCard, Me.chkCheck, Me.lblBank, Me.lblCompanyName, Me.lblCustomer, Me.lblDocumentNumber, Me.lblFooterNote, Me.lblHeaderNote, Me.lblReference, Me.lblVatLine, Me.lblVatNumber, Me.picLogo, Me.picStamp, Me.txtAdvance, Me.txtAmountInWords, Me.txtBalance, Me.txtDocumentId, Me.txtFooterText, Me.txtNetAmount, Me.txtNotes, Me.txtPaid, Me.txtPaymentTerms, Me.txtReference, Me.txtRemarks, Me.txtTaxWithheld, Me.txtTotal})
        Me.PageFooter1.Height = 2.25!
        Me.PageFooter1.Name = "PageFooter1"
        Me.chkCash.Name = "chkCash"
        Me.chkCash.Left = 0.00!
        Me.chkCash.Top = 0.00!
        Me.chkCash.Width = 2.40!
        Me.chkCash.Height = 0.2!
        Me.chkTransfer.Name = "chkTransfer"
        Me.chkTransfer.Left = 2.50!
        Me.chkTransfer.Top = 0.00!
        Me.chkTransfer.Width = 2.40!
        Me.chkTransfer.Height = 0.2!
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Left = 5.00!
        Me.txtBank.Top = 0.00!
        Me.txtBank.Width = 2.40!
        Me.txtBank.Height = 0.2!
        Me.chkCard.Name = "chkCard"
        Me.chkCard.Left = 0.00!
        Me.chkCard.Top = 0.22!
        Me.chkCard.Width = 2.40!
        Me.chkCard.Height = 0.2!
        Me.chkCheck.Name = "chkCheck"
        Me.chkCheck.Left = 2.50!
        Me.chkCheck.Top = 0.22!
        Me.chkCheck.Width = 2.40!
        Me.chkCheck.Height = 0.2!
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
        Me.lblDocumentNumber.Name = "lblDocumentNumber"
        Me.lblDocumentNumber.Left = 5.00!
        Me.lblDocumentNumber.Top = 0.44!
        Me.lblDocumentNumber.Width = 2.40!
        Me.lblDocumentNumber.Height = 0.2!
        Me.lblFooterNote.Name = "lblFooterNote"
        Me.lblFooterNote.Left = 0.00!
        Me.lblFooterNote.Top = 0.66!
        Me.lblFooterNote.Width = 2.40!
        Me.lblFooterNote.Height = 0.2!
        Me.lblHeaderNote.Name = "lblHeaderNote"
        Me.lblHeaderNote.Left = 2.50!
        Me.lblHeaderNote.Top = 0.66!
        Me.lblHeaderNote.Width = 2.40!
        Me.lblHeaderNote.Height = 0.2!
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Left = 5.00!
        Me.lblReference.Top = 0.66!
        Me.lblReference.Width = 2.40!
        Me.lblReference.Height = 0.2!
        Me.lblVatLine.Name = "lblVatLine"
        Me.lblVatLine.Left = 0.00!
        Me.lblVatLine.Top = 0.88!
        Me.lblVatLine.Width = 2.40!
        Me.lblVatLine.Height = 0.2!
        Me.lblVatNumber.Name = "lblVatNumber"
        Me.lblVatNumber.Left = 2.50!
        Me.lblVatNumber.Top = 0.88!
        Me.lblVatNumber.Width = 2.40!
        Me.lblVatNumber.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 5.00!
        Me.picLogo.Top = 0.88!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.picStamp.Name = "picStamp"
        Me.picStamp.Left = 0.00!
        Me.picStamp.Top = 1.10!
        Me.picStamp.Width = 2.40!
        Me.picStamp.Height = 0.2!
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.Left = 2.50!
        Me.txtAdvance.Top = 1.10!
        Me.txtAdvance.Width = 2.40!
        Me.txtAdvance.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 5.00!
        Me.txtAmountInWords.Top = 1.10!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Left = 0.00!
        Me.txtBalance.Top = 1.32!
        Me.txtBalance.Width = 2.40!
        Me.txtBalance.Height = 0.2!
        Me.txtDocumentId.Name = "txtDocumentId"
        Me.txtDocumentId.Left = 2.50!
        Me.txtDocumentId.Top = 1.32!
        Me.txtDocumentId.Width = 2.40!
        Me.txtDocumentId.Height = 0.2!
        Me.txtFooterText.Name = "txtFooterText"
        Me.txtFooterText.Left = 5.00!
        Me.txtFooterText.Top = 1.32!
        Me.txtFooterText.Width = 2.40!
        Me.txtFooterText.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 0.00!
        Me.txtNetAmount.Top = 1.54!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Left = 2.50!
        Me.txtNotes.Top = 1.54!
        Me.txtNotes.Width = 2.40!
        Me.txtNotes.Height = 0.2!
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Left = 5.00!
        Me.txtPaid.Top = 1.54!
        Me.txtPaid.Width = 2.40!
        Me.txtPaid.Height = 0.2!
        Me.txtPaymentTerms.Name = "txtPaymentTerms"
        Me.txtPaymentTerms.Left = 0.00!
        Me.txtPaymentTerms.Top = 1.76!
        Me.txtPaymentTerms.Width = 2.40!
        Me.txtPaymentTerms.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 2.50!
        Me.txtReference.Top = 1.76!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 5.00!
        Me.txtRemarks.Top = 1.76!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.txtTaxWithheld.Name = "txtTaxWithheld"
        Me.txtTaxWithheld.Left = 0.00!
        Me.txtTaxWithheld.Top = 1.98!
        Me.txtTaxWithheld.Width = 2.40!
        Me.txtTaxWithheld.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 2.50!
        Me.txtTotal.Top = 1.98!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.2!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
