<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptTaxA5
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents headerInvoiceLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents businessNameTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents taxIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents addressTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents logoPicture As DataDynamics.ActiveReports.Picture
    Friend WithEvents headerThaiLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents amountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents discountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents priceTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents itemTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents descriptionTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents quantityTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents unitTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents dateLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents customerNameTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents invoiceIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents customerAddressTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents customerIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents invoiceIdLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents dateTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents customerIdTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents crossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents line34 As DataDynamics.ActiveReports.Line
    Friend WithEvents sumDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents bahtTextTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents label39 As DataDynamics.ActiveReports.Label
    Friend WithEvents netTotalTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents grandTotalTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents remarkTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents specialDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents taxIncomeTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents line35 As DataDynamics.ActiveReports.Line
    Friend WithEvents label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents specialDiscountLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents netDiscountTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents printDatePaidLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents label38 As DataDynamics.ActiveReports.Label
    Friend WithEvents cashCheckBox As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chequeCheckBox As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents transferCheckBox As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents taxTypeLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents crossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine4 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents crossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents bankRefTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents dateDueLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents dateDueTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents line10 As DataDynamics.ActiveReports.Line
    Private _currentPage As Integer
    Private _runningTotal As Double
    Private _detailCount As Integer
    Friend WithEvents txtAmountWTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPriceDetail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountDiscountDetail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRIF As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTransactionType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentTerms As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPurchaseOrder As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtControlNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNroEntrega As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEmissionDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentMethod As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryMethod As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRIFComprador As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescripItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantityDetail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPercentageDetail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVatIDDetail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxAmountDetail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDocumentTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalHT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTaxRate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDeposit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRetention As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalTTC As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picStamp As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptDate2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooterNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtObservation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCopy As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChequeDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNarration As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblReceiptDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblChequeDate As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.txtCustCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtRIF = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtFax = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCity = New DataDynamics.ActiveReports.TextBox()
        Me.txtTransactionType = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentTerms = New DataDynamics.ActiveReports.TextBox()
        Me.txtPurchaseOrder = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtControlNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNroEntrega = New DataDynamics.ActiveReports.TextBox()
        Me.txtEmissionDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentMethod = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryMethod = New DataDynamics.ActiveReports.TextBox()
        Me.txtRIFComprador = New DataDynamics.ActiveReports.TextBox()
        Me.txtPercentageDetail = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxAmountDetail = New DataDynamics.ActiveReports.TextBox()
        Me.txtDocumentTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalHT = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.lblTaxRate = New DataDynamics.ActiveReports.Label()
        Me.txtDeposit = New DataDynamics.ActiveReports.TextBox()
        Me.txtRetention = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalTTC = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.picStamp = New DataDynamics.ActiveReports.Picture()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptDate2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooterNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.txtObservation = New DataDynamics.ActiveReports.TextBox()
        Me.lblCopy = New DataDynamics.ActiveReports.Label()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtChequeDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtNarration = New DataDynamics.ActiveReports.TextBox()
        Me.lblReceiptDate = New DataDynamics.ActiveReports.Label()
        Me.lblChequeDate = New DataDynamics.ActiveReports.Label()
        Me.txtAmountWTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtPriceDetail = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountDiscountDetail = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescripItem = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantityDetail = New DataDynamics.ActiveReports.TextBox()
        Me.txtVatIDDetail = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCustCode, Me.txtRIF, Me.txtContact, Me.txtPhone, Me.txtFax, Me.txtAddress, Me.txtCity, Me.txtTransactionType, Me.txtInvoiceNumber, Me.txtPaymentTerms, Me.txtPurchaseOrder, Me.txtDueDate, Me.txtInvoiceDate, Me.txtControlNumber, Me.txtNroEntrega, Me.txtEmissionDate, Me.txtPaymentDate, Me.txtPaymentMethod, Me.txtDeliveryMethod, Me.txtRIFComprador, Me.txtPercentageDetail, Me.txtTaxAmountDetail, Me.txtDocumentTitle, Me.txtTotalHT, Me.txtDiscount, Me.lblTaxRate, Me.txtDeposit, Me.txtRetention, Me.txtNetAmount, Me.txtTotalTTC, Me.txtAmountInWords, Me.picLogo, Me.picStamp, Me.txtReference, Me.txtReceiptDate, Me.txtReceiptDate2, Me.txtFooterNote, Me.txtRemarks, Me.txtObservation, Me.lblCopy, Me.txtCompanyName, Me.txtCompanyInfo, Me.txtReceiptNo, Me.txtCustomerName, Me.txtCustomerCode, Me.txtCustomerPhone, Me.txtCustomerAddress, Me.txtChequeDate, Me.txtNarration, Me.lblReceiptDate, Me.lblChequeDate})
        Me.PageHeader.Height = 4.25!
        Me.PageHeader.Name = "PageHeader"
        Me.txtCustCode.Name = "txtCustCode"
        Me.txtCustCode.Left = 0.00!
        Me.txtCustCode.Top = 0.00!
        Me.txtCustCode.Width = 2.40!
        Me.txtCustCode.Height = 0.20!
        Me.txtRIF.Name = "txtRIF"
        Me.txtRIF.Left = 2.50!
        Me.txtRIF.Top = 0.00!
        Me.txtRIF.Width = 2.40!
        Me.txtRIF.Height = 0.20!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Left = 5.00!
        Me.txtContact.Top = 0.00!
        Me.txtContact.Width = 2.40!
        Me.txtContact.Height = 0.20!
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Left = 0.00!
        Me.txtPhone.Top = 0.25!
        Me.txtPhone.Width = 2.40!
        Me.txtPhone.Height = 0.20!
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Left = 2.50!
        Me.txtFax.Top = 0.25!
        Me.txtFax.Width = 2.40!
        Me.txtFax.Height = 0.20!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 5.00!
        Me.txtAddress.Top = 0.25!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.20!
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Left = 0.00!
        Me.txtCity.Top = 0.50!
        Me.txtCity.Width = 2.40!
        Me.txtCity.Height = 0.20!
        Me.txtTransactionType.Name = "txtTransactionType"
        Me.txtTransactionType.Left = 2.50!
        Me.txtTransactionType.Top = 0.50!
        Me.txtTransactionType.Width = 2.40!
        Me.txtTransactionType.Height = 0.20!
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Left = 5.00!
        Me.txtInvoiceNumber.Top = 0.50!
        Me.txtInvoiceNumber.Width = 2.40!
        Me.txtInvoiceNumber.Height = 0.20!
        Me.txtPaymentTerms.Name = "txtPaymentTerms"
        Me.txtPaymentTerms.Left = 0.00!
        Me.txtPaymentTerms.Top = 0.75!
        Me.txtPaymentTerms.Width = 2.40!
        Me.txtPaymentTerms.Height = 0.20!
        Me.txtPurchaseOrder.Name = "txtPurchaseOrder"
        Me.txtPurchaseOrder.Left = 2.50!
        Me.txtPurchaseOrder.Top = 0.75!
        Me.txtPurchaseOrder.Width = 2.40!
        Me.txtPurchaseOrder.Height = 0.20!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 5.00!
        Me.txtDueDate.Top = 0.75!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.20!
        Me.txtInvoiceDate.Name = "txtInvoiceDate"
        Me.txtInvoiceDate.Left = 0.00!
        Me.txtInvoiceDate.Top = 1.00!
        Me.txtInvoiceDate.Width = 2.40!
        Me.txtInvoiceDate.Height = 0.20!
        Me.txtControlNumber.Name = "txtControlNumber"
        Me.txtControlNumber.Left = 2.50!
        Me.txtControlNumber.Top = 1.00!
        Me.txtControlNumber.Width = 2.40!
        Me.txtControlNumber.Height = 0.20!
        Me.txtNroEntrega.Name = "txtNroEntrega"
        Me.txtNroEntrega.Left = 5.00!
        Me.txtNroEntrega.Top = 1.00!
        Me.txtNroEntrega.Width = 2.40!
        Me.txtNroEntrega.Height = 0.20!
        Me.txtEmissionDate.Name = "txtEmissionDate"
        Me.txtEmissionDate.Left = 0.00!
        Me.txtEmissionDate.Top = 1.25!
        Me.txtEmissionDate.Width = 2.40!
        Me.txtEmissionDate.Height = 0.20!
        Me.txtPaymentDate.Name = "txtPaymentDate"
        Me.txtPaymentDate.Left = 2.50!
        Me.txtPaymentDate.Top = 1.25!
        Me.txtPaymentDate.Width = 2.40!
        Me.txtPaymentDate.Height = 0.20!
        Me.txtPaymentMethod.Name = "txtPaymentMethod"
        Me.txtPaymentMethod.Left = 5.00!
        Me.txtPaymentMethod.Top = 1.25!
        Me.txtPaymentMethod.Width = 2.40!
        Me.txtPaymentMethod.Height = 0.20!
        Me.txtDeliveryMethod.Name = "txtDeliveryMethod"
        Me.txtDeliveryMethod.Left = 0.00!
        Me.txtDeliveryMethod.Top = 1.50!
        Me.txtDeliveryMethod.Width = 2.40!
        Me.txtDeliveryMethod.Height = 0.20!
        Me.txtRIFComprador.Name = "txtRIFComprador"
        Me.txtRIFComprador.Left = 2.50!
        Me.txtRIFComprador.Top = 1.50!
        Me.txtRIFComprador.Width = 2.40!
        Me.txtRIFComprador.Height = 0.20!
        Me.txtPercentageDetail.Name = "txtPercentageDetail"
        Me.txtPercentageDetail.Left = 5.00!
        Me.txtPercentageDetail.Top = 1.50!
        Me.txtPercentageDetail.Width = 2.40!
        Me.txtPercentageDetail.Height = 0.20!
        Me.txtTaxAmountDetail.Name = "txtTaxAmountDetail"
        Me.txtTaxAmountDetail.Left = 0.00!
        Me.txtTaxAmountDetail.Top = 1.75!
        Me.txtTaxAmountDetail.Width = 2.40!
        Me.txtTaxAmountDetail.Height = 0.20!
        Me.txtDocumentTitle.Name = "txtDocumentTitle"
        Me.txtDocumentTitle.Left = 2.50!
        Me.txtDocumentTitle.Top = 1.75!
        Me.txtDocumentTitle.Width = 2.40!
        Me.txtDocumentTitle.Height = 0.20!
        Me.txtTotalHT.Name = "txtTotalHT"
        Me.txtTotalHT.Left = 5.00!
        Me.txtTotalHT.Top = 1.75!
        Me.txtTotalHT.Width = 2.40!
        Me.txtTotalHT.Height = 0.20!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 2.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.20!
        Me.lblTaxRate.Name = "lblTaxRate"
        Me.lblTaxRate.Left = 2.50!
        Me.lblTaxRate.Top = 2.00!
        Me.lblTaxRate.Width = 2.40!
        Me.lblTaxRate.Height = 0.20!
        Me.txtDeposit.Name = "txtDeposit"
        Me.txtDeposit.Left = 5.00!
        Me.txtDeposit.Top = 2.00!
        Me.txtDeposit.Width = 2.40!
        Me.txtDeposit.Height = 0.20!
        Me.txtRetention.Name = "txtRetention"
        Me.txtRetention.Left = 0.00!
        Me.txtRetention.Top = 2.25!
        Me.txtRetention.Width = 2.40!
        Me.txtRetention.Height = 0.20!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 2.50!
        Me.txtNetAmount.Top = 2.25!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.20!
        Me.txtTotalTTC.Name = "txtTotalTTC"
        Me.txtTotalTTC.Left = 5.00!
        Me.txtTotalTTC.Top = 2.25!
        Me.txtTotalTTC.Width = 2.40!
        Me.txtTotalTTC.Height = 0.20!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 0.00!
        Me.txtAmountInWords.Top = 2.50!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.20!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 2.50!
        Me.picLogo.Top = 2.50!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.20!
        Me.picStamp.Name = "picStamp"
        Me.picStamp.Left = 5.00!
        Me.picStamp.Top = 2.50!
        Me.picStamp.Width = 2.40!
        Me.picStamp.Height = 0.20!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 0.00!
        Me.txtReference.Top = 2.75!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.20!
        Me.txtReceiptDate.Name = "txtReceiptDate"
        Me.txtReceiptDate.Left = 2.50!
        Me.txtReceiptDate.Top = 2.75!
        Me.txtReceiptDate.Width = 2.40!
        Me.txtReceiptDate.Height = 0.20!
        Me.txtReceiptDate2.Name = "txtReceiptDate2"
        Me.txtReceiptDate2.Left = 5.00!
        Me.txtReceiptDate2.Top = 2.75!
        Me.txtReceiptDate2.Width = 2.40!
        Me.txtReceiptDate2.Height = 0.20!
        Me.txtFooterNote.Name = "txtFooterNote"
        Me.txtFooterNote.Left = 0.00!
        Me.txtFooterNote.Top = 3.00!
        Me.txtFooterNote.Width = 2.40!
        Me.txtFooterNote.Height = 0.20!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 2.50!
        Me.txtRemarks.Top = 3.00!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.20!
        Me.txtObservation.Name = "txtObservation"
        Me.txtObservation.Left = 5.00!
        Me.txtObservation.Top = 3.00!
        Me.txtObservation.Width = 2.40!
        Me.txtObservation.Height = 0.20!
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Left = 0.00!
        Me.lblCopy.Top = 3.25!
        Me.lblCopy.Width = 2.40!
        Me.lblCopy.Height = 0.20!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 2.50!
        Me.txtCompanyName.Top = 3.25!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.20!
        Me.txtCompanyInfo.Name = "txtCompanyInfo"
        Me.txtCompanyInfo.Left = 5.00!
        Me.txtCompanyInfo.Top = 3.25!
        Me.txtCompanyInfo.Width = 2.40!
        Me.txtCompanyInfo.Height = 0.20!
        Me.txtReceiptNo.Name = "txtReceiptNo"
        Me.txtReceiptNo.Left = 0.00!
        Me.txtReceiptNo.Top = 3.50!
        Me.txtReceiptNo.Width = 2.40!
        Me.txtReceiptNo.Height = 0.20!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 2.50!
        Me.txtCustomerName.Top = 3.50!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.20!
        Me.txtCustomerCode.Name = "txtCustomerCode"
        Me.txtCustomerCode.Left = 5.00!
        Me.txtCustomerCode.Top = 3.50!
        Me.txtCustomerCode.Width = 2.40!
        Me.txtCustomerCode.Height = 0.20!
        Me.txtCustomerPhone.Name = "txtCustomerPhone"
        Me.txtCustomerPhone.Left = 0.00!
        Me.txtCustomerPhone.Top = 3.75!
        Me.txtCustomerPhone.Width = 2.40!
        Me.txtCustomerPhone.Height = 0.20!
        Me.txtCustomerAddress.Name = "txtCustomerAddress"
        Me.txtCustomerAddress.Left = 2.50!
        Me.txtCustomerAddress.Top = 3.75!
        Me.txtCustomerAddress.Width = 2.40!
        Me.txtCustomerAddress.Height = 0.20!
        Me.txtChequeDate.Name = "txtChequeDate"
        Me.txtChequeDate.Left = 5.00!
        Me.txtChequeDate.Top = 3.75!
        Me.txtChequeDate.Width = 2.40!
        Me.txtChequeDate.Height = 0.20!
        Me.txtNarration.Name = "txtNarration"
        Me.txtNarration.Left = 0.00!
        Me.txtNarration.Top = 4.00!
        Me.txtNarration.Width = 2.40!
        Me.txtNarration.Height = 0.20!
        Me.lblReceiptDate.Name = "lblReceiptDate"
        Me.lblReceiptDate.Left = 2.50!
        Me.lblReceiptDate.Top = 4.00!
        Me.lblReceiptDate.Width = 2.40!
        Me.lblReceiptDate.Height = 0.20!
        Me.lblChequeDate.Name = "lblChequeDate"
        Me.lblChequeDate.Left = 5.00!
        Me.lblChequeDate.Top = 4.00!
        Me.lblChequeDate.Width = 2.40!
        Me.lblChequeDate.Height = 0.20!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAmountWTax, Me.txtPriceDetail, Me.txtAmountDiscountDetail, Me.txtNumber, Me.txtDescripItem, Me.txtQuantityDetail, Me.txtVatIDDetail})
        Me.Detail.Height = 0.75!
        Me.Detail.Name = "Detail"
        Me.txtAmountWTax.Name = "txtAmountWTax"
        Me.txtAmountWTax.Left = 0.00!
        Me.txtAmountWTax.Top = 0.00!
        Me.txtAmountWTax.Width = 2.40!
        Me.txtAmountWTax.Height = 0.20!
        Me.txtPriceDetail.Name = "txtPriceDetail"
        Me.txtPriceDetail.Left = 2.50!
        Me.txtPriceDetail.Top = 0.00!
        Me.txtPriceDetail.Width = 2.40!
        Me.txtPriceDetail.Height = 0.20!
        Me.txtAmountDiscountDetail.Name = "txtAmountDiscountDetail"
        Me.txtAmountDiscountDetail.Left = 5.00!
        Me.txtAmountDiscountDetail.Top = 0.00!
        Me.txtAmountDiscountDetail.Width = 2.40!
        Me.txtAmountDiscountDetail.Height = 0.20!
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Left = 0.00!
        Me.txtNumber.Top = 0.25!
        Me.txtNumber.Width = 2.40!
        Me.txtNumber.Height = 0.20!
        Me.txtDescripItem.Name = "txtDescripItem"
        Me.txtDescripItem.Left = 2.50!
        Me.txtDescripItem.Top = 0.25!
        Me.txtDescripItem.Width = 2.40!
        Me.txtDescripItem.Height = 0.20!
        Me.txtQuantityDetail.Name = "txtQuantityDetail"
        Me.txtQuantityDetail.Left = 5.00!
        Me.txtQuantityDetail.Top = 0.25!
        Me.txtQuantityDetail.Width = 2.40!
        Me.txtQuantityDetail.Height = 0.20!
        Me.txtVatIDDetail.Name = "txtVatIDDetail"
        Me.txtVatIDDetail.Left = 0.00!
        Me.txtVatIDDetail.Top = 0.50!
        Me.txtVatIDDetail.Width = 2.40!
        Me.txtVatIDDetail.Height = 0.20!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        Me.lblReceiptTitle = New DataDynamics.ActiveReports.Label()
        Me.lblDetail1 = New DataDynamics.ActiveReports.Label()
        Me.lblDetail2 = New DataDynamics.ActiveReports.Label()
        Me.lblDetail3 = New DataDynamics.ActiveReports.Label()
        Me.lblDetail4 = New DataDynamics.ActiveReports.Label()
        Me.lblDetail5 = New DataDynamics.ActiveReports.Label()
        Me.lblDetail6 = New DataDynamics.ActiveReports.Label()
        Me.lblDetail7 = New DataDynamics.ActiveReports.Label()
        Me.lblDetail8 = New DataDynamics.ActiveReports.Label()
        Me.lblDetail9 = New DataDynamics.ActiveReports.Label()
        Me.lblDetail10 = New DataDynamics.ActiveReports.Label()
        Me.lblSignature = New DataDynamics.ActiveReports.Label()
        Me.lblStampCaption = New DataDynamics.ActiveReports.Label()
        Me.lblDateCaption = New DataDynamics.ActiveReports.Label()
        Me.lblCity = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentCash = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentCheque = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentTransfer = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentOther = New DataDynamics.ActiveReports.Label()
        Me.txtBank = New DataDynamics.ActiveReports.TextBox()
        Me.txtChequeNo = New DataDynamics.ActiveReports.TextBox()
        Me.lblBank = New DataDynamics.ActiveReports.Label()
        Me.lblChequeNo = New DataDynamics.ActiveReports.Label()
        Me.lblTitle = New DataDynamics.ActiveReports.Label()
        '
        'PageHeader: the controls that the code fills
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblReceiptTitle, Me.lblDetail1, Me.lblDetail2, Me.lblDetail3, Me.lblDetail4, Me.lblDetail5, Me.lblDetail6, Me.lblDetail7, Me.lblDetail8, Me.lblDetail9, Me.lblDetail10, Me.lblSignature, Me.lblStampCaption, Me.lblDateCaption, Me.lblCity, Me.lblPaymentCash, Me.lblPaymentCheque, Me.lblPaymentTransfer, Me.lblPaymentOther, Me.txtBank, Me.txtChequeNo, Me.lblBank, Me.lblChequeNo, Me.lblTitle})
        Me.PageHeader.Height = 6.25!
        Me.lblReceiptTitle.Name = "lblReceiptTitle"
        Me.lblReceiptTitle.Left = 0.00!
        Me.lblReceiptTitle.Top = 4.25!
        Me.lblReceiptTitle.Width = 2.40!
        Me.lblReceiptTitle.Height = 0.20!
        Me.lblDetail1.Name = "lblDetail1"
        Me.lblDetail1.Left = 2.50!
        Me.lblDetail1.Top = 4.25!
        Me.lblDetail1.Width = 2.40!
        Me.lblDetail1.Height = 0.20!
        Me.lblDetail2.Name = "lblDetail2"
        Me.lblDetail2.Left = 5.00!
        Me.lblDetail2.Top = 4.25!
        Me.lblDetail2.Width = 2.40!
        Me.lblDetail2.Height = 0.20!
        Me.lblDetail3.Name = "lblDetail3"
        Me.lblDetail3.Left = 0.00!
        Me.lblDetail3.Top = 4.50!
        Me.lblDetail3.Width = 2.40!
        Me.lblDetail3.Height = 0.20!
        Me.lblDetail4.Name = "lblDetail4"
        Me.lblDetail4.Left = 2.50!
        Me.lblDetail4.Top = 4.50!
        Me.lblDetail4.Width = 2.40!
        Me.lblDetail4.Height = 0.20!
        Me.lblDetail5.Name = "lblDetail5"
        Me.lblDetail5.Left = 5.00!
        Me.lblDetail5.Top = 4.50!
        Me.lblDetail5.Width = 2.40!
        Me.lblDetail5.Height = 0.20!
        Me.lblDetail6.Name = "lblDetail6"
        Me.lblDetail6.Left = 0.00!
        Me.lblDetail6.Top = 4.75!
        Me.lblDetail6.Width = 2.40!
        Me.lblDetail6.Height = 0.20!
        Me.lblDetail7.Name = "lblDetail7"
        Me.lblDetail7.Left = 2.50!
        Me.lblDetail7.Top = 4.75!
        Me.lblDetail7.Width = 2.40!
        Me.lblDetail7.Height = 0.20!
        Me.lblDetail8.Name = "lblDetail8"
        Me.lblDetail8.Left = 5.00!
        Me.lblDetail8.Top = 4.75!
        Me.lblDetail8.Width = 2.40!
        Me.lblDetail8.Height = 0.20!
        Me.lblDetail9.Name = "lblDetail9"
        Me.lblDetail9.Left = 0.00!
        Me.lblDetail9.Top = 5.00!
        Me.lblDetail9.Width = 2.40!
        Me.lblDetail9.Height = 0.20!
        Me.lblDetail10.Name = "lblDetail10"
        Me.lblDetail10.Left = 2.50!
        Me.lblDetail10.Top = 5.00!
        Me.lblDetail10.Width = 2.40!
        Me.lblDetail10.Height = 0.20!
        Me.lblSignature.Name = "lblSignature"
        Me.lblSignature.Left = 5.00!
        Me.lblSignature.Top = 5.00!
        Me.lblSignature.Width = 2.40!
        Me.lblSignature.Height = 0.20!
        Me.lblStampCaption.Name = "lblStampCaption"
        Me.lblStampCaption.Left = 0.00!
        Me.lblStampCaption.Top = 5.25!
        Me.lblStampCaption.Width = 2.40!
        Me.lblStampCaption.Height = 0.20!
        Me.lblDateCaption.Name = "lblDateCaption"
        Me.lblDateCaption.Left = 2.50!
        Me.lblDateCaption.Top = 5.25!
        Me.lblDateCaption.Width = 2.40!
        Me.lblDateCaption.Height = 0.20!
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Left = 5.00!
        Me.lblCity.Top = 5.25!
        Me.lblCity.Width = 2.40!
        Me.lblCity.Height = 0.20!
        Me.lblPaymentCash.Name = "lblPaymentCash"
        Me.lblPaymentCash.Left = 0.00!
        Me.lblPaymentCash.Top = 5.50!
        Me.lblPaymentCash.Width = 2.40!
        Me.lblPaymentCash.Height = 0.20!
        Me.lblPaymentCheque.Name = "lblPaymentCheque"
        Me.lblPaymentCheque.Left = 2.50!
        Me.lblPaymentCheque.Top = 5.50!
        Me.lblPaymentCheque.Width = 2.40!
        Me.lblPaymentCheque.Height = 0.20!
        Me.lblPaymentTransfer.Name = "lblPaymentTransfer"
        Me.lblPaymentTransfer.Left = 5.00!
        Me.lblPaymentTransfer.Top = 5.50!
        Me.lblPaymentTransfer.Width = 2.40!
        Me.lblPaymentTransfer.Height = 0.20!
        Me.lblPaymentOther.Name = "lblPaymentOther"
        Me.lblPaymentOther.Left = 0.00!
        Me.lblPaymentOther.Top = 5.75!
        Me.lblPaymentOther.Width = 2.40!
        Me.lblPaymentOther.Height = 0.20!
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Left = 2.50!
        Me.txtBank.Top = 5.75!
        Me.txtBank.Width = 2.40!
        Me.txtBank.Height = 0.20!
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Left = 5.00!
        Me.txtChequeNo.Top = 5.75!
        Me.txtChequeNo.Width = 2.40!
        Me.txtChequeNo.Height = 0.20!
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Left = 0.00!
        Me.lblBank.Top = 6.00!
        Me.lblBank.Width = 2.40!
        Me.lblBank.Height = 0.20!
        Me.lblChequeNo.Name = "lblChequeNo"
        Me.lblChequeNo.Left = 2.50!
        Me.lblChequeNo.Top = 6.00!
        Me.lblChequeNo.Width = 2.40!
        Me.lblChequeNo.Height = 0.20!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Left = 5.00!
        Me.lblTitle.Top = 6.00!
        Me.lblTitle.Width = 2.40!
        Me.lblTitle.Height = 0.20!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
    End Sub
    Friend WithEvents lblReceiptTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDetail1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDetail2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDetail3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDetail4 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDetail5 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDetail6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDetail7 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDetail8 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDetail9 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDetail10 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSignature As DataDynamics.ActiveReports.Label
    Friend WithEvents lblStampCaption As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDateCaption As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCity As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentCash As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentCheque As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentTransfer As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentOther As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBank As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChequeNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBank As DataDynamics.ActiveReports.Label
    Friend WithEvents lblChequeNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
End Class
