Partial Public Class arReceiptA406
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    Friend WithEvents Textbox10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Textbox11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Textbox220 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Textbox221 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Textbox222 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Textbox223 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Textbox224 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Textbox225 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Textbox226 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Textbox227 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Textbox228 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents barInvoiceNo As DataDynamics.ActiveReports.Barcode
    Friend WithEvents lblBillNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBottomNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDeliveryDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDueDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblStubReceiptNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTopNote As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picSignature As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtAddress1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress31 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN31 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN41 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN51 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddressADMIN61 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAdjustment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBuyerAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBuyerTaxCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyTaxCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDepositValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooter As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaidBefore As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentMethod As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceivedAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReturnAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSerialNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVATAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVATDemo1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVATDemo2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVATInv1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVATInv2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVATInv3 As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportPageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.ReportDetail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemark = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetTotal = New DataDynamics.ActiveReports.TextBox()
        Me.Textbox10 = New DataDynamics.ActiveReports.TextBox()
        Me.Textbox11 = New DataDynamics.ActiveReports.TextBox()
        Me.Textbox220 = New DataDynamics.ActiveReports.TextBox()
        Me.Textbox221 = New DataDynamics.ActiveReports.TextBox()
        Me.Textbox222 = New DataDynamics.ActiveReports.TextBox()
        Me.Textbox223 = New DataDynamics.ActiveReports.TextBox()
        Me.Textbox224 = New DataDynamics.ActiveReports.TextBox()
        Me.Textbox225 = New DataDynamics.ActiveReports.TextBox()
        Me.Textbox226 = New DataDynamics.ActiveReports.TextBox()
        Me.Textbox227 = New DataDynamics.ActiveReports.TextBox()
        Me.Textbox228 = New DataDynamics.ActiveReports.TextBox()
        Me.barInvoiceNo = New DataDynamics.ActiveReports.Barcode()
        Me.lblDeliveryDate = New DataDynamics.ActiveReports.Label()
        Me.lblDueDate = New DataDynamics.ActiveReports.Label()
        Me.txtAddress1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress11 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress21 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress31 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN11 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN21 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN31 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN4 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN41 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN51 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN6 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddressADMIN61 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuyerAccount = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuyerTaxCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyTaxCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtDepositValue = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentMethod = New DataDynamics.ActiveReports.TextBox()
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtVATAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtVATDemo1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtVATDemo2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtVATInv1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtVATInv2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtVATInv3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtRate = New DataDynamics.ActiveReports.TextBox()
        Me.txtSerialNo = New DataDynamics.ActiveReports.TextBox()
        Me.lblDate = New DataDynamics.ActiveReports.Label()
        Me.lblBillNo = New DataDynamics.ActiveReports.Label()
        Me.lblBottomNote = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptNo = New DataDynamics.ActiveReports.Label()
        Me.lblStubReceiptNo = New DataDynamics.ActiveReports.Label()
        Me.lblTitle = New DataDynamics.ActiveReports.Label()
        Me.lblTopNote = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.picSignature = New DataDynamics.ActiveReports.Picture()
        Me.txtAdjustment = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountText = New DataDynamics.ActiveReports.TextBox()
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox()
        Me.txtBillAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtBillNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooter = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaidBefore = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceivedAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.txtReturnAmount = New DataDynamics.ActiveReports.TextBox()
        '
        'ReportPageHeader
        '
        Me.ReportPageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAddress, Me.txtRemark, Me.txtNetTotal, Me.Textbox10, Me.Textbox11, Me.Textbox220, Me.Textbox221, Me.Textbox222, Me.Textbox223, Me.Textbox224, Me.Textbox225, Me.Textbox226, Me.Textbox227, Me.Textbox228, Me.barInvoiceNo, Me.lblDeliveryDate, Me.lblDueDate, Me.txtAddress1, Me.txtAddress11, Me.txtAddress2, Me.txtAddress21, Me.txtAddress3, Me.txtAddress31, Me.txtAddressADMIN1, Me.txtAddressADMIN11, Me.txtAddressADMIN2, Me.txtAddressADMIN21, Me.txtAddressADMIN3, Me.txtAddressADMIN31, Me.txtAddressADMIN4, Me.txtAddressADMIN41, Me.txtAddressADMIN5, Me.txtAddressADMIN51, Me.txtAddressADMIN6, Me.txtAddressADMIN61, Me.txtBuyerAccount, Me.txtBuyerTaxCode, Me.txtCompanyTaxCode, Me.txtCustomerAddress, Me.txtCustomerCode, Me.txtCustomerName, Me.txtCustomerName1, Me.txtDeliveryDate, Me.txtDepositValue, Me.txtDueDate, Me.txtInvoiceNo, Me.txtPaymentMethod, Me.txtPhone, Me.txtTotal, Me.txtVATAmount, Me.txtVATDemo1, Me.txtVATDemo2, Me.txtVATInv1, Me.txtVATInv2, Me.txtVATInv3})
        Me.ReportPageHeader.Height = 4.23!
        Me.ReportPageHeader.Name = "ReportPageHeader"
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 0.00!
        Me.txtAddress.Top = 0.00!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Left = 2.50!
        Me.txtRemark.Top = 0.00!
        Me.txtRemark.Width = 2.40!
        Me.txtRemark.Height = 0.2!
        Me.txtNetTotal.Name = "txtNetTotal"
        Me.txtNetTotal.Left = 5.00!
        Me.txtNetTotal.Top = 0.00!
        Me.txtNetTotal.Width = 2.40!
        Me.txtNetTotal.Height = 0.2!
        Me.Textbox10.Name = "Textbox10"
        Me.Textbox10.Left = 0.00!
        Me.Textbox10.Top = 0.22!
        Me.Textbox10.Width = 2.40!
        Me.Textbox10.Height = 0.2!
        Me.Textbox11.Name = "Textbox11"
        Me.Textbox11.Left = 2.50!
        Me.Textbox11.Top = 0.22!
        Me.Textbox11.Width = 2.40!
        Me.Textbox11.Height = 0.2!
        Me.Textbox220.Name = "Textbox220"
        Me.Textbox220.Left = 5.00!
        Me.Textbox220.Top = 0.22!
        Me.Textbox220.Width = 2.40!
        Me.Textbox220.Height = 0.2!
        Me.Textbox221.Name = "Textbox221"
        Me.Textbox221.Left = 0.00!
        Me.Textbox221.Top = 0.44!
        Me.Textbox221.Width = 2.40!
        Me.Textbox221.Height = 0.2!
        Me.Textbox222.Name = "Textbox222"
        Me.Textbox222.Left = 2.50!
        Me.Textbox222.Top = 0.44!
        Me.Textbox222.Width = 2.40!
        Me.Textbox222.Height = 0.2!
        Me.Textbox223.Name = "Textbox223"
        Me.Textbox223.Left = 5.00!
        Me.Textbox223.Top = 0.44!
        Me.Textbox223.Width = 2.40!
        Me.Textbox223.Height = 0.2!
        Me.Textbox224.Name = "Textbox224"
        Me.Textbox224.Left = 0.00!
        Me.Textbox224.Top = 0.66!
        Me.Textbox224.Width = 2.40!
        Me.Textbox224.Height = 0.2!
        Me.Textbox225.Name = "Textbox225"
        Me.Textbox225.Left = 2.50!
        Me.Textbox225.Top = 0.66!
        Me.Textbox225.Width = 2.40!
        Me.Textbox225.Height = 0.2!
        Me.Textbox226.Name = "Textbox226"
        Me.Textbox226.Left = 5.00!
        Me.Textbox226.Top = 0.66!
        Me.Textbox226.Width = 2.40!
        Me.Textbox226.Height = 0.2!
        Me.Textbox227.Name = "Textbox227"
        Me.Textbox227.Left = 0.00!
        Me.Textbox227.Top = 0.88!
        Me.Textbox227.Width = 2.40!
        Me.Textbox227.Height = 0.2!
        Me.Textbox228.Name = "Textbox228"
        Me.Textbox228.Left = 2.50!
        Me.Textbox228.Top = 0.88!
        Me.Textbox228.Width = 2.40!
        Me.Textbox228.Height = 0.2!
        Me.barInvoiceNo.Name = "barInvoiceNo"
        Me.barInvoiceNo.Left = 5.00!
        Me.barInvoiceNo.Top = 0.88!
        Me.barInvoiceNo.Width = 2.40!
        Me.barInvoiceNo.Height = 0.2!
        Me.lblDeliveryDate.Name = "lblDeliveryDate"
        Me.lblDeliveryDate.Left = 0.00!
        Me.lblDeliveryDate.Top = 1.10!
        Me.lblDeliveryDate.Width = 2.40!
        Me.lblDeliveryDate.Height = 0.2!
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Left = 2.50!
        Me.lblDueDate.Top = 1.10!
        Me.lblDueDate.Width = 2.40!
        Me.lblDueDate.Height = 0.2!
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Left = 5.00!
        Me.txtAddress1.Top = 1.10!
        Me.txtAddress1.Width = 2.40!
        Me.txtAddress1.Height = 0.2!
        Me.txtAddress11.Name = "txtAddress11"
        Me.txtAddress11.Left = 0.00!
        Me.txtAddress11.Top = 1.32!
        Me.txtAddress11.Width = 2.40!
        Me.txtAddress11.Height = 0.2!
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Left = 2.50!
        Me.txtAddress2.Top = 1.32!
        Me.txtAddress2.Width = 2.40!
        Me.txtAddress2.Height = 0.2!
        Me.txtAddress21.Name = "txtAddress21"
        Me.txtAddress21.Left = 5.00!
        Me.txtAddress21.Top = 1.32!
        Me.txtAddress21.Width = 2.40!
        Me.txtAddress21.Height = 0.2!
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Left = 0.00!
        Me.txtAddress3.Top = 1.54!
        Me.txtAddress3.Width = 2.40!
        Me.txtAddress3.Height = 0.2!
        Me.txtAddress31.Name = "txtAddress31"
        Me.txtAddress31.Left = 2.50!
        Me.txtAddress31.Top = 1.54!
        Me.txtAddress31.Width = 2.40!
        Me.txtAddress31.Height = 0.2!
        Me.txtAddressADMIN1.Name = "txtAddressADMIN1"
        Me.txtAddressADMIN1.Left = 5.00!
        Me.txtAddressADMIN1.Top = 1.54!
        Me.txtAddressADMIN1.Width = 2.40!
        Me.txtAddressADMIN1.Height = 0.2!
        Me.txtAddressADMIN11.Name = "txtAddressADMIN11"
        Me.txtAddressADMIN11.Left = 0.00!
        Me.txtAddressADMIN11.Top = 1.76!
        Me.txtAddressADMIN11.Width = 2.40!
        Me.txtAddressADMIN11.Height = 0.2!
        Me.txtAddressADMIN2.Name = "txtAddressADMIN2"
        Me.txtAddressADMIN2.Left = 2.50!
        Me.txtAddressADMIN2.Top = 1.76!
        Me.txtAddressADMIN2.Width = 2.40!
        Me.txtAddressADMIN2.Height = 0.2!
        Me.txtAddressADMIN21.Name = "txtAddressADMIN21"
        Me.txtAddressADMIN21.Left = 5.00!
        Me.txtAddressADMIN21.Top = 1.76!
        Me.txtAddressADMIN21.Width = 2.40!
        Me.txtAddressADMIN21.Height = 0.2!
        Me.txtAddressADMIN3.Name = "txtAddressADMIN3"
        Me.txtAddressADMIN3.Left = 0.00!
        Me.txtAddressADMIN3.Top = 1.98!
        Me.txtAddressADMIN3.Width = 2.40!
        Me.txtAddressADMIN3.Height = 0.2!
        Me.txtAddressADMIN31.Name = "txtAddressADMIN31"
        Me.txtAddressADMIN31.Left = 2.50!
        Me.txtAddressADMIN31.Top = 1.98!
        Me.txtAddressADMIN31.Width = 2.40!
        Me.txtAddressADMIN31.Height = 0.2!
        Me.txtAddressADMIN4.Name = "txtAddressADMIN4"
        Me.txtAddressADMIN4.Left = 5.00!
        Me.txtAddressADMIN4.Top = 1.98!
        Me.txtAddressADMIN4.Width = 2.40!
        Me.txtAddressADMIN4.Height = 0.2!
        Me.txtAddressADMIN41.Name = "txtAddressADMIN41"
        Me.txtAddressADMIN41.Left = 0.00!
        Me.txtAddressADMIN41.Top = 2.20!
        Me.txtAddressADMIN41.Width = 2.40!
        Me.txtAddressADMIN41.Height = 0.2!
        Me.txtAddressADMIN5.Name = "txtAddressADMIN5"
        Me.txtAddressADMIN5.Left = 2.50!
        Me.txtAddressADMIN5.Top = 2.20!
        Me.txtAddressADMIN5.Width = 2.40!
        Me.txtAddressADMIN5.Height = 0.2!
        Me.txtAddressADMIN51.Name = "txtAddressADMIN51"
        Me.txtAddressADMIN51.Left = 5.00!
        Me.txtAddressADMIN51.Top = 2.20!
        Me.txtAddressADMIN51.Width = 2.40!
        Me.txtAddressADMIN51.Height = 0.2!
        Me.txtAddressADMIN6.Name = "txtAddressADMIN6"
        Me.txtAddressADMIN6.Left = 0.00!
        Me.txtAddressADMIN6.Top = 2.42!
        Me.txtAddressADMIN6.Width = 2.40!
        Me.txtAddressADMIN6.Height = 0.2!
        Me.txtAddressADMIN61.Name = "txtAddressADMIN61"
        Me.txtAddressADMIN61.Left = 2.50!
        Me.txtAddressADMIN61.Top = 2.42!
        Me.txtAddressADMIN61.Width = 2.40!
        Me.txtAddressADMIN61.Height = 0.2!
        Me.txtBuyerAccount.Name = "txtBuyerAccount"
        Me.txtBuyerAccount.Left = 5.00!
        Me.txtBuyerAccount.Top = 2.42!
        Me.txtBuyerAccount.Width = 2.40!
        Me.txtBuyerAccount.Height = 0.2!
        Me.txtBuyerTaxCode.Name = "txtBuyerTaxCode"
        Me.txtBuyerTaxCode.Left = 0.00!
        Me.txtBuyerTaxCode.Top = 2.64!
        Me.txtBuyerTaxCode.Width = 2.40!
        Me.txtBuyerTaxCode.Height = 0.2!
        Me.txtCompanyTaxCode.Name = "txtCompanyTaxCode"
        Me.txtCompanyTaxCode.Left = 2.50!
        Me.txtCompanyTaxCode.Top = 2.64!
        Me.txtCompanyTaxCode.Width = 2.40!
        Me.txtCompanyTaxCode.Height = 0.2!
        Me.txtCustomerAddress.Name = "txtCustomerAddress"
        Me.txtCustomerAddress.Left = 5.00!
        Me.txtCustomerAddress.Top = 2.64!
        Me.txtCustomerAddress.Width = 2.40!
        Me.txtCustomerAddress.Height = 0.2!
        Me.txtCustomerCode.Name = "txtCustomerCode"
        Me.txtCustomerCode.Left = 0.00!
        Me.txtCustomerCode.Top = 2.86!
        Me.txtCustomerCode.Width = 2.40!
        Me.txtCustomerCode.Height = 0.2!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 2.50!
        Me.txtCustomerName.Top = 2.86!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.2!
        Me.txtCustomerName1.Name = "txtCustomerName1"
        Me.txtCustomerName1.Left = 5.00!
        Me.txtCustomerName1.Top = 2.86!
        Me.txtCustomerName1.Width = 2.40!
        Me.txtCustomerName1.Height = 0.2!
        Me.txtDeliveryDate.Name = "txtDeliveryDate"
        Me.txtDeliveryDate.Left = 0.00!
        Me.txtDeliveryDate.Top = 3.08!
        Me.txtDeliveryDate.Width = 2.40!
        Me.txtDeliveryDate.Height = 0.2!
        Me.txtDepositValue.Name = "txtDepositValue"
        Me.txtDepositValue.Left = 2.50!
        Me.txtDepositValue.Top = 3.08!
        Me.txtDepositValue.Width = 2.40!
        Me.txtDepositValue.Height = 0.2!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 5.00!
        Me.txtDueDate.Top = 3.08!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.2!
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Left = 0.00!
        Me.txtInvoiceNo.Top = 3.30!
        Me.txtInvoiceNo.Width = 2.40!
        Me.txtInvoiceNo.Height = 0.2!
        Me.txtPaymentMethod.Name = "txtPaymentMethod"
        Me.txtPaymentMethod.Left = 2.50!
        Me.txtPaymentMethod.Top = 3.30!
        Me.txtPaymentMethod.Width = 2.40!
        Me.txtPaymentMethod.Height = 0.2!
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Left = 5.00!
        Me.txtPhone.Top = 3.30!
        Me.txtPhone.Width = 2.40!
        Me.txtPhone.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 0.00!
        Me.txtTotal.Top = 3.52!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.2!
        Me.txtVATAmount.Name = "txtVATAmount"
        Me.txtVATAmount.Left = 2.50!
        Me.txtVATAmount.Top = 3.52!
        Me.txtVATAmount.Width = 2.40!
        Me.txtVATAmount.Height = 0.2!
        Me.txtVATDemo1.Name = "txtVATDemo1"
        Me.txtVATDemo1.Left = 5.00!
        Me.txtVATDemo1.Top = 3.52!
        Me.txtVATDemo1.Width = 2.40!
        Me.txtVATDemo1.Height = 0.2!
        Me.txtVATDemo2.Name = "txtVATDemo2"
        Me.txtVATDemo2.Left = 0.00!
        Me.txtVATDemo2.Top = 3.74!
        Me.txtVATDemo2.Width = 2.40!
        Me.txtVATDemo2.Height = 0.2!
        Me.txtVATInv1.Name = "txtVATInv1"
        Me.txtVATInv1.Left = 2.50!
        Me.txtVATInv1.Top = 3.74!
        Me.txtVATInv1.Width = 2.40!
        Me.txtVATInv1.Height = 0.2!
        Me.txtVATInv2.Name = "txtVATInv2"
        Me.txtVATInv2.Left = 5.00!
        Me.txtVATInv2.Top = 3.74!
        Me.txtVATInv2.Width = 2.40!
        Me.txtVATInv2.Height = 0.2!
        Me.txtVATInv3.Name = "txtVATInv3"
        Me.txtVATInv3.Left = 0.00!
        Me.txtVATInv3.Top = 3.96!
        Me.txtVATInv3.Width = 2.40!
        Me.txtVATInv3.Height = 0.2!
        '
        'ReportDetail
        '
        Me.ReportDetail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUnit, Me.txtAmount, Me.txtDescription, Me.txtNetAmount, Me.txtQuantity, Me.txtRate, Me.txtSerialNo})
        Me.ReportDetail.Height = 0.71!
        Me.ReportDetail.Name = "ReportDetail"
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
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 0.00!
        Me.txtNetAmount.Top = 0.22!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 2.50!
        Me.txtQuantity.Top = 0.22!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.2!
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Left = 5.00!
        Me.txtRate.Top = 0.22!
        Me.txtRate.Width = 2.40!
        Me.txtRate.Height = 0.2!
        Me.txtSerialNo.Name = "txtSerialNo"
        Me.txtSerialNo.Left = 0.00!
        Me.txtSerialNo.Top = 0.44!
        Me.txtSerialNo.Width = 2.40!
        Me.txtSerialNo.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblDate, Me.lblBillNo, Me.lblBottomNote, Me.lblReceiptNo, Me.lblStubReceiptNo, Me.lblTitle, Me.lblTopNote, Me.picLogo, Me.picSignature, Me.txtAdjustment, Me.txtAmountText, Me.txtBalance, Me.txtBillAmount, Me.txtBillNo, Me.txtFooter, Me.txtPaidBefore, Me.txtReceivedAmount, Me.txtRemarks, Me.txtReturnAmount})
        Me.PageFooter1.Height = 1.59!
        Me.PageFooter1.Name = "PageFooter1"
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Left = 0.00!
        Me.lblDate.Top = 0.00!
        Me.lblDate.Width = 2.40!
        Me.lblDate.Height = 0.2!
        Me.lblBillNo.Name = "lblBillNo"
        Me.lblBillNo.Left = 2.50!
        Me.lblBillNo.Top = 0.00!
        Me.lblBillNo.Width = 2.40!
        Me.lblBillNo.Height = 0.2!
        Me.lblBottomNote.Name = "lblBottomNote"
        Me.lblBottomNote.Left = 5.00!
        Me.lblBottomNote.Top = 0.00!
        Me.lblBottomNote.Width = 2.40!
        Me.lblBottomNote.Height = 0.2!
        Me.lblReceiptNo.Name = "lblReceiptNo"
        Me.lblReceiptNo.Left = 0.00!
        Me.lblReceiptNo.Top = 0.22!
        Me.lblReceiptNo.Width = 2.40!
        Me.lblReceiptNo.Height = 0.2!
        Me.lblStubReceiptNo.Name = "lblStubReceiptNo"
        Me.lblStubReceiptNo.Left = 2.50!
        Me.lblStubReceiptNo.Top = 0.22!
        Me.lblStubReceiptNo.Width = 2.40!
        Me.lblStubReceiptNo.Height = 0.2!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Left = 5.00!
        Me.lblTitle.Top = 0.22!
        Me.lblTitle.Width = 2.40!
        Me.lblTitle.Height = 0.2!
        Me.lblTopNote.Name = "lblTopNote"
        Me.lblTopNote.Left = 0.00!
        Me.lblTopNote.Top = 0.44!
        Me.lblTopNote.Width = 2.40!
        Me.lblTopNote.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 2.50!
        Me.picLogo.Top = 0.44!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.picSignature.Name = "picSignature"
        Me.picSignature.Left = 5.00!
        Me.picSignature.Top = 0.44!
        Me.picSignature.Width = 2.40!
        Me.picSignature.Height = 0.2!
        Me.txtAdjustment.Name = "txtAdjustment"
        Me.txtAdjustment.Left = 0.00!
        Me.txtAdjustment.Top = 0.66!
        Me.txtAdjustment.Width = 2.40!
        Me.txtAdjustment.Height = 0.2!
        Me.txtAmountText.Name = "txtAmountText"
        Me.txtAmountText.Left = 2.50!
        Me.txtAmountText.Top = 0.66!
        Me.txtAmountText.Width = 2.40!
        Me.txtAmountText.Height = 0.2!
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Left = 5.00!
        Me.txtBalance.Top = 0.66!
        Me.txtBalance.Width = 2.40!
        Me.txtBalance.Height = 0.2!
        Me.txtBillAmount.Name = "txtBillAmount"
        Me.txtBillAmount.Left = 0.00!
        Me.txtBillAmount.Top = 0.88!
        Me.txtBillAmount.Width = 2.40!
        Me.txtBillAmount.Height = 0.2!
        Me.txtBillNo.Name = "txtBillNo"
        Me.txtBillNo.Left = 2.50!
        Me.txtBillNo.Top = 0.88!
        Me.txtBillNo.Width = 2.40!
        Me.txtBillNo.Height = 0.2!
        Me.txtFooter.Name = "txtFooter"
        Me.txtFooter.Left = 5.00!
        Me.txtFooter.Top = 0.88!
        Me.txtFooter.Width = 2.40!
        Me.txtFooter.Height = 0.2!
        Me.txtPaidBefore.Name = "txtPaidBefore"
        Me.txtPaidBefore.Left = 0.00!
        Me.txtPaidBefore.Top = 1.10!
        Me.txtPaidBefore.Width = 2.40!
        Me.txtPaidBefore.Height = 0.2!
        Me.txtReceivedAmount.Name = "txtReceivedAmount"
        Me.txtReceivedAmount.Left = 2.50!
        Me.txtReceivedAmount.Top = 1.10!
        Me.txtReceivedAmount.Width = 2.40!
        Me.txtReceivedAmount.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 5.00!
        Me.txtRemarks.Top = 1.10!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.txtReturnAmount.Name = "txtReturnAmount"
        Me.txtReturnAmount.Left = 0.00!
        Me.txtReturnAmount.Top = 1.32!
        Me.txtReturnAmount.Width = 2.40!
        Me.txtReturnAmount.Height = 0.2!
        Me.Sections.Add(Me.ReportPageHeader)
        Me.Sections.Add(Me.ReportDetail)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
