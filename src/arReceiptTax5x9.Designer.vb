Partial Public Class arReceiptTax5x9
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents ReceiptTextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptPicture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptTextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel01 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel02 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel03 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel04 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel05 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel06 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel07 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel08 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel09 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel10 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel11 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel12 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptCrossSectionBox01 As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents ReceiptLabel13 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine01 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptTextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel14 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel15 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel16 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel17 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel18 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine02 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel19 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine03 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel20 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel21 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine04 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel22 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel23 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptCheckBox01 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ReceiptCheckBox02 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ReceiptCheckBox03 As DataDynamics.ActiveReports.CheckBox
    Private WithEvents ReceiptLabel24 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptCrossSectionLine01 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine02 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine03 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine04 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine05 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptCrossSectionLine06 As DataDynamics.ActiveReports.CrossSectionLine
    Private WithEvents ReceiptTextBox24 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox25 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItemNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSubTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtPreviousDue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPreviousBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomer As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPaid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDetails As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentMode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPaymentMode As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentRef As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPaymentRef As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBankName As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBankName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblChequeNo As DataDynamics.ActiveReports.Label
    Friend WithEvents txtChequeNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblFooter1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooter2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooter3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooter4 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooter5 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPaymentDetails As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChequeDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblReceiptDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblChequeDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HeaderBand = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailBand = New DataDynamics.ActiveReports.Detail()
        Me.FooterBand = New DataDynamics.ActiveReports.PageFooter()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtDetails = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentDetails = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtChequeDate = New DataDynamics.ActiveReports.TextBox()
        Me.lblReceiptDate = New DataDynamics.ActiveReports.Label()
        Me.lblChequeDate = New DataDynamics.ActiveReports.Label()
        Me.lblTitle = New DataDynamics.ActiveReports.Label()
        Me.txtItemNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.txtSubTotal = New DataDynamics.ActiveReports.TextBox()
        Me.lblDiscount = New DataDynamics.ActiveReports.Label()
        Me.txtTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalInWords = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtPreviousDue = New DataDynamics.ActiveReports.TextBox()
        Me.txtPreviousBalance = New DataDynamics.ActiveReports.TextBox()
        Me.lblCustomer = New DataDynamics.ActiveReports.Label()
        Me.txtPaid = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentMode = New DataDynamics.ActiveReports.TextBox()
        Me.lblPaymentMode = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentRef = New DataDynamics.ActiveReports.Label()
        Me.txtPaymentRef = New DataDynamics.ActiveReports.TextBox()
        Me.lblBankName = New DataDynamics.ActiveReports.Label()
        Me.txtBankName = New DataDynamics.ActiveReports.TextBox()
        Me.lblChequeNo = New DataDynamics.ActiveReports.Label()
        Me.txtChequeNo = New DataDynamics.ActiveReports.TextBox()
        Me.lblFooter1 = New DataDynamics.ActiveReports.Label()
        Me.lblFooter2 = New DataDynamics.ActiveReports.Label()
        Me.lblFooter3 = New DataDynamics.ActiveReports.Label()
        Me.lblFooter4 = New DataDynamics.ActiveReports.Label()
        Me.lblFooter5 = New DataDynamics.ActiveReports.Label()
        '
        'HeaderBand
        '
        Me.HeaderBand.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCompanyName, Me.txtDetails, Me.txtCompanyInfo, Me.txtTaxNo, Me.txtReceiptNo, Me.txtAmountInWords, Me.txtPaymentDetails, Me.txtReceiptDate, Me.txtChequeDate, Me.lblReceiptDate, Me.lblChequeDate, Me.lblTitle})
        Me.HeaderBand.Height = 1.00!
        Me.HeaderBand.Name = "HeaderBand"
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 0.00!
        Me.txtCompanyName.Top = 0.00!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.20!
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.Left = 2.50!
        Me.txtDetails.Top = 0.00!
        Me.txtDetails.Width = 2.40!
        Me.txtDetails.Height = 0.20!
        Me.txtCompanyInfo.Name = "txtCompanyInfo"
        Me.txtCompanyInfo.Left = 5.00!
        Me.txtCompanyInfo.Top = 0.00!
        Me.txtCompanyInfo.Width = 2.40!
        Me.txtCompanyInfo.Height = 0.20!
        Me.txtTaxNo.Name = "txtTaxNo"
        Me.txtTaxNo.Left = 0.00!
        Me.txtTaxNo.Top = 0.25!
        Me.txtTaxNo.Width = 2.40!
        Me.txtTaxNo.Height = 0.20!
        Me.txtReceiptNo.Name = "txtReceiptNo"
        Me.txtReceiptNo.Left = 2.50!
        Me.txtReceiptNo.Top = 0.25!
        Me.txtReceiptNo.Width = 2.40!
        Me.txtReceiptNo.Height = 0.20!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 5.00!
        Me.txtAmountInWords.Top = 0.25!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.20!
        Me.txtPaymentDetails.Name = "txtPaymentDetails"
        Me.txtPaymentDetails.Left = 0.00!
        Me.txtPaymentDetails.Top = 0.50!
        Me.txtPaymentDetails.Width = 2.40!
        Me.txtPaymentDetails.Height = 0.20!
        Me.txtReceiptDate.Name = "txtReceiptDate"
        Me.txtReceiptDate.Left = 2.50!
        Me.txtReceiptDate.Top = 0.50!
        Me.txtReceiptDate.Width = 2.40!
        Me.txtReceiptDate.Height = 0.20!
        Me.txtChequeDate.Name = "txtChequeDate"
        Me.txtChequeDate.Left = 5.00!
        Me.txtChequeDate.Top = 0.50!
        Me.txtChequeDate.Width = 2.40!
        Me.txtChequeDate.Height = 0.20!
        Me.lblReceiptDate.Name = "lblReceiptDate"
        Me.lblReceiptDate.Left = 0.00!
        Me.lblReceiptDate.Top = 0.75!
        Me.lblReceiptDate.Width = 2.40!
        Me.lblReceiptDate.Height = 0.20!
        Me.lblChequeDate.Name = "lblChequeDate"
        Me.lblChequeDate.Left = 2.50!
        Me.lblChequeDate.Top = 0.75!
        Me.lblChequeDate.Width = 2.40!
        Me.lblChequeDate.Height = 0.20!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Left = 5.00!
        Me.lblTitle.Top = 0.75!
        Me.lblTitle.Width = 2.40!
        Me.lblTitle.Height = 0.20!
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtItemNumber, Me.txtDescription, Me.txtQuantity, Me.txtCode, Me.txtPrice, Me.txtAmount})
        Me.DetailBand.Height = 0.50!
        Me.DetailBand.Name = "DetailBand"
        Me.txtItemNumber.Name = "txtItemNumber"
        Me.txtItemNumber.Left = 0.00!
        Me.txtItemNumber.Top = 0.00!
        Me.txtItemNumber.Width = 2.40!
        Me.txtItemNumber.Height = 0.20!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 2.50!
        Me.txtDescription.Top = 0.00!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.20!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 5.00!
        Me.txtQuantity.Top = 0.00!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.20!
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Left = 0.00!
        Me.txtCode.Top = 0.25!
        Me.txtCode.Width = 2.40!
        Me.txtCode.Height = 0.20!
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Left = 2.50!
        Me.txtPrice.Top = 0.25!
        Me.txtPrice.Width = 2.40!
        Me.txtPrice.Height = 0.20!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 5.00!
        Me.txtAmount.Top = 0.25!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.20!
        '
        'FooterBand
        '
        Me.FooterBand.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDiscount, Me.txtInvoiceNo, Me.txtRemarks, Me.txtSubTotal, Me.lblDiscount, Me.txtTax, Me.txtTax2, Me.txtNetTotal, Me.txtTotal, Me.txtTotalInWords, Me.picLogo, Me.txtPreviousDue, Me.txtPreviousBalance, Me.lblCustomer, Me.txtPaid, Me.txtReference, Me.txtPaymentMode, Me.lblPaymentMode, Me.lblPaymentRef, Me.txtPaymentRef, Me.lblBankName, Me.txtBankName, Me.lblChequeNo, Me.txtChequeNo, Me.lblFooter1, Me.lblFooter2, Me.lblFooter3, Me.lblFooter4, Me.lblFooter5})
        Me.FooterBand.Height = 2.50!
        Me.FooterBand.Name = "FooterBand"
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.20!
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Left = 2.50!
        Me.txtInvoiceNo.Top = 0.00!
        Me.txtInvoiceNo.Width = 2.40!
        Me.txtInvoiceNo.Height = 0.20!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 5.00!
        Me.txtRemarks.Top = 0.00!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.20!
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.Left = 0.00!
        Me.txtSubTotal.Top = 0.25!
        Me.txtSubTotal.Width = 2.40!
        Me.txtSubTotal.Height = 0.20!
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Left = 2.50!
        Me.lblDiscount.Top = 0.25!
        Me.lblDiscount.Width = 2.40!
        Me.lblDiscount.Height = 0.20!
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Left = 5.00!
        Me.txtTax.Top = 0.25!
        Me.txtTax.Width = 2.40!
        Me.txtTax.Height = 0.20!
        Me.txtTax2.Name = "txtTax2"
        Me.txtTax2.Left = 0.00!
        Me.txtTax2.Top = 0.50!
        Me.txtTax2.Width = 2.40!
        Me.txtTax2.Height = 0.20!
        Me.txtNetTotal.Name = "txtNetTotal"
        Me.txtNetTotal.Left = 2.50!
        Me.txtNetTotal.Top = 0.50!
        Me.txtNetTotal.Width = 2.40!
        Me.txtNetTotal.Height = 0.20!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 5.00!
        Me.txtTotal.Top = 0.50!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.20!
        Me.txtTotalInWords.Name = "txtTotalInWords"
        Me.txtTotalInWords.Left = 0.00!
        Me.txtTotalInWords.Top = 0.75!
        Me.txtTotalInWords.Width = 2.40!
        Me.txtTotalInWords.Height = 0.20!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 2.50!
        Me.picLogo.Top = 0.75!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.20!
        Me.txtPreviousDue.Name = "txtPreviousDue"
        Me.txtPreviousDue.Left = 5.00!
        Me.txtPreviousDue.Top = 0.75!
        Me.txtPreviousDue.Width = 2.40!
        Me.txtPreviousDue.Height = 0.20!
        Me.txtPreviousBalance.Name = "txtPreviousBalance"
        Me.txtPreviousBalance.Left = 0.00!
        Me.txtPreviousBalance.Top = 1.00!
        Me.txtPreviousBalance.Width = 2.40!
        Me.txtPreviousBalance.Height = 0.20!
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Left = 2.50!
        Me.lblCustomer.Top = 1.00!
        Me.lblCustomer.Width = 2.40!
        Me.lblCustomer.Height = 0.20!
        Me.txtPaid.Name = "txtPaid"
        Me.txtPaid.Left = 5.00!
        Me.txtPaid.Top = 1.00!
        Me.txtPaid.Width = 2.40!
        Me.txtPaid.Height = 0.20!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 0.00!
        Me.txtReference.Top = 1.25!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.20!
        Me.txtPaymentMode.Name = "txtPaymentMode"
        Me.txtPaymentMode.Left = 2.50!
        Me.txtPaymentMode.Top = 1.25!
        Me.txtPaymentMode.Width = 2.40!
        Me.txtPaymentMode.Height = 0.20!
        Me.lblPaymentMode.Name = "lblPaymentMode"
        Me.lblPaymentMode.Left = 5.00!
        Me.lblPaymentMode.Top = 1.25!
        Me.lblPaymentMode.Width = 2.40!
        Me.lblPaymentMode.Height = 0.20!
        Me.lblPaymentRef.Name = "lblPaymentRef"
        Me.lblPaymentRef.Left = 0.00!
        Me.lblPaymentRef.Top = 1.50!
        Me.lblPaymentRef.Width = 2.40!
        Me.lblPaymentRef.Height = 0.20!
        Me.txtPaymentRef.Name = "txtPaymentRef"
        Me.txtPaymentRef.Left = 2.50!
        Me.txtPaymentRef.Top = 1.50!
        Me.txtPaymentRef.Width = 2.40!
        Me.txtPaymentRef.Height = 0.20!
        Me.lblBankName.Name = "lblBankName"
        Me.lblBankName.Left = 5.00!
        Me.lblBankName.Top = 1.50!
        Me.lblBankName.Width = 2.40!
        Me.lblBankName.Height = 0.20!
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Left = 0.00!
        Me.txtBankName.Top = 1.75!
        Me.txtBankName.Width = 2.40!
        Me.txtBankName.Height = 0.20!
        Me.lblChequeNo.Name = "lblChequeNo"
        Me.lblChequeNo.Left = 2.50!
        Me.lblChequeNo.Top = 1.75!
        Me.lblChequeNo.Width = 2.40!
        Me.lblChequeNo.Height = 0.20!
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Left = 5.00!
        Me.txtChequeNo.Top = 1.75!
        Me.txtChequeNo.Width = 2.40!
        Me.txtChequeNo.Height = 0.20!
        Me.lblFooter1.Name = "lblFooter1"
        Me.lblFooter1.Left = 0.00!
        Me.lblFooter1.Top = 2.00!
        Me.lblFooter1.Width = 2.40!
        Me.lblFooter1.Height = 0.20!
        Me.lblFooter2.Name = "lblFooter2"
        Me.lblFooter2.Left = 2.50!
        Me.lblFooter2.Top = 2.00!
        Me.lblFooter2.Width = 2.40!
        Me.lblFooter2.Height = 0.20!
        Me.lblFooter3.Name = "lblFooter3"
        Me.lblFooter3.Left = 5.00!
        Me.lblFooter3.Top = 2.00!
        Me.lblFooter3.Width = 2.40!
        Me.lblFooter3.Height = 0.20!
        Me.lblFooter4.Name = "lblFooter4"
        Me.lblFooter4.Left = 0.00!
        Me.lblFooter4.Top = 2.25!
        Me.lblFooter4.Width = 2.40!
        Me.lblFooter4.Height = 0.20!
        Me.lblFooter5.Name = "lblFooter5"
        Me.lblFooter5.Left = 2.50!
        Me.lblFooter5.Top = 2.25!
        Me.lblFooter5.Width = 2.40!
        Me.lblFooter5.Height = 0.20!
        Me.Sections.Add(Me.HeaderBand)
        Me.Sections.Add(Me.DetailBand)
        Me.Sections.Add(Me.FooterBand)
    End Sub
End Class
