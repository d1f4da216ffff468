Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptTaxA404
    Inherits DataDynamics.ActiveReports.ActiveReport


    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents txtCompanySlogan As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyActivity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field09 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field25 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field26 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field27 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field28 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field29 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field30 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field31 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field32 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field33 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field34 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CaptionLabel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ValueLabel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSerialNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItemCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceKey As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrossAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVatAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtWithholdingAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStampDutyAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPayableAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtComments As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblVatRate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentCash As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentCheque As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentBank As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentCredit As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBankName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtChequeNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBankCaption As DataDynamics.ActiveReports.Label
    Friend WithEvents lblChequeCaption As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPaymentDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentDetails As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picStamp As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFooterText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDateTop As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDateBottom As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptNumberTop As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAlternateContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblReceiptNumberBottom As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblControlNumber As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCompanyAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents bcInvoiceNumber As DataDynamics.ActiveReports.Barcode
    Friend WithEvents txtControlNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOrderNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSellerCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSellerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtWarehouse As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentTerms As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCurrency As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDueDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDeliveryDate As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Field01 = New DataDynamics.ActiveReports.TextBox()
        Me.Field02 = New DataDynamics.ActiveReports.TextBox()
        Me.Field03 = New DataDynamics.ActiveReports.TextBox()
        Me.Field04 = New DataDynamics.ActiveReports.TextBox()
        Me.Field05 = New DataDynamics.ActiveReports.TextBox()
        Me.Field06 = New DataDynamics.ActiveReports.TextBox()
        Me.Field07 = New DataDynamics.ActiveReports.TextBox()
        Me.Field08 = New DataDynamics.ActiveReports.TextBox()
        Me.Field09 = New DataDynamics.ActiveReports.TextBox()
        Me.Field10 = New DataDynamics.ActiveReports.TextBox()
        Me.Field11 = New DataDynamics.ActiveReports.TextBox()
        Me.Field12 = New DataDynamics.ActiveReports.TextBox()
        Me.Field13 = New DataDynamics.ActiveReports.TextBox()
        Me.Field14 = New DataDynamics.ActiveReports.TextBox()
        Me.Field15 = New DataDynamics.ActiveReports.TextBox()
        Me.Field16 = New DataDynamics.ActiveReports.TextBox()
        Me.Field17 = New DataDynamics.ActiveReports.TextBox()
        Me.Field18 = New DataDynamics.ActiveReports.TextBox()
        Me.Field19 = New DataDynamics.ActiveReports.TextBox()
        Me.Field20 = New DataDynamics.ActiveReports.TextBox()
        Me.Field21 = New DataDynamics.ActiveReports.TextBox()
        Me.Field22 = New DataDynamics.ActiveReports.TextBox()
        Me.Field23 = New DataDynamics.ActiveReports.TextBox()
        Me.Field24 = New DataDynamics.ActiveReports.TextBox()
        Me.Field25 = New DataDynamics.ActiveReports.TextBox()
        Me.Field26 = New DataDynamics.ActiveReports.TextBox()
        Me.Field27 = New DataDynamics.ActiveReports.TextBox()
        Me.Field28 = New DataDynamics.ActiveReports.TextBox()
        Me.Field29 = New DataDynamics.ActiveReports.TextBox()
        Me.Field30 = New DataDynamics.ActiveReports.TextBox()
        Me.Field31 = New DataDynamics.ActiveReports.TextBox()
        Me.Field32 = New DataDynamics.ActiveReports.TextBox()
        Me.Field33 = New DataDynamics.ActiveReports.TextBox()
        Me.Field34 = New DataDynamics.ActiveReports.TextBox()
        Me.CaptionLabel = New DataDynamics.ActiveReports.TextBox()
        Me.ValueLabel = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtTaxID = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanySlogan = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyActivity = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.lblControlNumber = New DataDynamics.ActiveReports.Label()
        Me.txtCompanyAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNumber = New DataDynamics.ActiveReports.TextBox()
        Me.bcInvoiceNumber = New DataDynamics.ActiveReports.Barcode()
        Me.txtControlNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtOrderNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtSellerCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtSellerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtWarehouse = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentTerms = New DataDynamics.ActiveReports.TextBox()
        Me.txtCurrency = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.lblDueDate = New DataDynamics.ActiveReports.Label()
        Me.lblDeliveryDate = New DataDynamics.ActiveReports.Label()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtSerialNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtItemCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtRate = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceKey = New DataDynamics.ActiveReports.TextBox()
        Me.txtGrossAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtVatAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtWithholdingAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtStampDutyAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtPayableAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtComments = New DataDynamics.ActiveReports.TextBox()
        Me.lblVatRate = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentCash = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentCheque = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentBank = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentCredit = New DataDynamics.ActiveReports.Label()
        Me.txtBankName = New DataDynamics.ActiveReports.TextBox()
        Me.txtChequeNumber = New DataDynamics.ActiveReports.TextBox()
        Me.lblBankCaption = New DataDynamics.ActiveReports.Label()
        Me.lblChequeCaption = New DataDynamics.ActiveReports.Label()
        Me.txtPaymentDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentDetails = New DataDynamics.ActiveReports.TextBox()
        Me.picStamp = New DataDynamics.ActiveReports.Picture()
        Me.lblHeaderText = New DataDynamics.ActiveReports.Label()
        Me.lblFooterText = New DataDynamics.ActiveReports.Label()
        Me.lblDateTop = New DataDynamics.ActiveReports.Label()
        Me.lblDateBottom = New DataDynamics.ActiveReports.Label()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptNumberTop = New DataDynamics.ActiveReports.Label()
        Me.txtAlternateContact = New DataDynamics.ActiveReports.TextBox()
        Me.lblReceiptNumberBottom = New DataDynamics.ActiveReports.Label()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Field01, Me.Field02, Me.Field03, Me.Field04, Me.Field05, Me.Field06, Me.Field07, Me.Field08, Me.Field09, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Field15, Me.Field16, Me.Field17, Me.Field18, Me.Field19, Me.Field20, Me.Field21, Me.Field22, Me.Field23, Me.Field24, Me.Field25, Me.Field26, Me.Field27, Me.Field28, Me.Field29, Me.Field30, Me.Field31, Me.Field32, Me.Field33, Me.Field34, Me.CaptionLabel, Me.ValueLabel, Me.picLogo, Me.txtTaxID, Me.txtAddress, Me.txtCompanySlogan, Me.txtCompanyActivity, Me.txtCompanyName, Me.lblControlNumber, Me.txtCompanyAddress, Me.txtCustomerName, Me.txtPhone, Me.txtInvoiceNumber, Me.bcInvoiceNumber, Me.txtControlNumber, Me.txtOrderNumber, Me.txtSellerCode, Me.txtSellerName, Me.txtWarehouse, Me.txtReference, Me.txtPaymentTerms, Me.txtCurrency, Me.txtDueDate, Me.txtDeliveryDate, Me.txtNotes, Me.lblDueDate, Me.lblDeliveryDate})
        Me.PageHeader.Height = 4.62!
        Me.PageHeader.Name = "PageHeader"
        Me.Field01.Name = "Field01"
        Me.Field01.Left = 0.00!
        Me.Field01.Top = 0.00!
        Me.Field01.Width = 2.40!
        Me.Field01.Height = 0.2!
        Me.Field02.Name = "Field02"
        Me.Field02.Left = 2.50!
        Me.Field02.Top = 0.00!
        Me.Field02.Width = 2.40!
        Me.Field02.Height = 0.2!
        Me.Field03.Name = "Field03"
        Me.Field03.Left = 5.00!
        Me.Field03.Top = 0.00!
        Me.Field03.Width = 2.40!
        Me.Field03.Height = 0.2!
        Me.Field04.Name = "Field04"
        Me.Field04.Left = 0.00!
        Me.Field04.Top = 0.22!
        Me.Field04.Width = 2.40!
        Me.Field04.Height = 0.2!
        Me.Field05.Name = "Field05"
        Me.Field05.Left = 2.50!
        Me.Field05.Top = 0.22!
        Me.Field05.Width = 2.40!
        Me.Field05.Height = 0.2!
        Me.Field06.Name = "Field06"
        Me.Field06.Left = 5.00!
        Me.Field06.Top = 0.22!
        Me.Field06.Width = 2.40!
        Me.Field06.Height = 0.2!
        Me.Field07.Name = "Field07"
        Me.Field07.Left = 0.00!
        Me.Field07.Top = 0.44!
        Me.Field07.Width = 2.40!
        Me.Field07.Height = 0.2!
        Me.Field08.Name = "Field08"
        Me.Field08.Left = 2.50!
        Me.Field08.Top = 0.44!
        Me.Field08.Width = 2.40!
        Me.Field08.Height = 0.2!
        Me.Field09.Name = "Field09"
        Me.Field09.Left = 5.00!
        Me.Field09.Top = 0.44!
        Me.Field09.Width = 2.40!
        Me.Field09.Height = 0.2!
        Me.Field10.Name = "Field10"
        Me.Field10.Left = 0.00!
        Me.Field10.Top = 0.66!
        Me.Field10.Width = 2.40!
        Me.Field10.Height = 0.2!
        Me.Field11.Name = "Field11"
        Me.Field11.Left = 2.50!
        Me.Field11.Top = 0.66!
        Me.Field11.Width = 2.40!
        Me.Field11.Height = 0.2!
        Me.Field12.Name = "Field12"
        Me.Field12.Left = 5.00!
        Me.Field12.Top = 0.66!
        Me.Field12.Width = 2.40!
        Me.Field12.Height = 0.2!
        Me.Field13.Name = "Field13"
        Me.Field13.Left = 0.00!
        Me.Field13.Top = 0.88!
        Me.Field13.Width = 2.40!
        Me.Field13.Height = 0.2!
        Me.Field14.Name = "Field14"
        Me.Field14.Left = 2.50!
        Me.Field14.Top = 0.88!
        Me.Field14.Width = 2.40!
        Me.Field14.Height = 0.2!
        Me.Field15.Name = "Field15"
        Me.Field15.Left = 5.00!
        Me.Field15.Top = 0.88!
        Me.Field15.Width = 2.40!
        Me.Field15.Height = 0.2!
        Me.Field16.Name = "Field16"
        Me.Field16.Left = 0.00!
        Me.Field16.Top = 1.10!
        Me.Field16.Width = 2.40!
        Me.Field16.Height = 0.2!
        Me.Field17.Name = "Field17"
        Me.Field17.Left = 2.50!
        Me.Field17.Top = 1.10!
        Me.Field17.Width = 2.40!
        Me.Field17.Height = 0.2!
        Me.Field18.Name = "Field18"
        Me.Field18.Left = 5.00!
        Me.Field18.Top = 1.10!
        Me.Field18.Width = 2.40!
        Me.Field18.Height = 0.2!
        Me.Field19.Name = "Field19"
        Me.Field19.Left = 0.00!
        Me.Field19.Top = 1.32!
        Me.Field19.Width = 2.40!
        Me.Field19.Height = 0.2!
        Me.Field20.Name = "Field20"
        Me.Field20.Left = 2.50!
        Me.Field20.Top = 1.32!
        Me.Field20.Width = 2.40!
        Me.Field20.Height = 0.2!
        Me.Field21.Name = "Field21"
        Me.Field21.Left = 5.00!
        Me.Field21.Top = 1.32!
        Me.Field21.Width = 2.40!
        Me.Field21.Height = 0.2!
        Me.Field22.Name = "Field22"
        Me.Field22.Left = 0.00!
        Me.Field22.Top = 1.54!
        Me.Field22.Width = 2.40!
        Me.Field22.Height = 0.2!
        Me.Field23.Name = "Field23"
        Me.Field23.Left = 2.50!
        Me.Field23.Top = 1.54!
        Me.Field23.Width = 2.40!
        Me.Field23.Height = 0.2!
        Me.Field24.Name = "Field24"
        Me.Field24.Left = 5.00!
        Me.Field24.Top = 1.54!
        Me.Field24.Width = 2.40!
        Me.Field24.Height = 0.2!
        Me.Field25.Name = "Field25"
        Me.Field25.Left = 0.00!
        Me.Field25.Top = 1.76!
        Me.Field25.Width = 2.40!
        Me.Field25.Height = 0.2!
        Me.Field26.Name = "Field26"
        Me.Field26.Left = 2.50!
        Me.Field26.Top = 1.76!
        Me.Field26.Width = 2.40!
        Me.Field26.Height = 0.2!
        Me.Field27.Name = "Field27"
        Me.Field27.Left = 5.00!
        Me.Field27.Top = 1.76!
        Me.Field27.Width = 2.40!
        Me.Field27.Height = 0.2!
        Me.Field28.Name = "Field28"
        Me.Field28.Left = 0.00!
        Me.Field28.Top = 1.98!
        Me.Field28.Width = 2.40!
        Me.Field28.Height = 0.2!
        Me.Field29.Name = "Field29"
        Me.Field29.Left = 2.50!
        Me.Field29.Top = 1.98!
        Me.Field29.Width = 2.40!
        Me.Field29.Height = 0.2!
        Me.Field30.Name = "Field30"
        Me.Field30.Left = 5.00!
        Me.Field30.Top = 1.98!
        Me.Field30.Width = 2.40!
        Me.Field30.Height = 0.2!
        Me.Field31.Name = "Field31"
        Me.Field31.Left = 0.00!
        Me.Field31.Top = 2.20!
        Me.Field31.Width = 2.40!
        Me.Field31.Height = 0.2!
        Me.Field32.Name = "Field32"
        Me.Field32.Left = 2.50!
        Me.Field32.Top = 2.20!
        Me.Field32.Width = 2.40!
        Me.Field32.Height = 0.2!
        Me.Field33.Name = "Field33"
        Me.Field33.Left = 5.00!
        Me.Field33.Top = 2.20!
        Me.Field33.Width = 2.40!
        Me.Field33.Height = 0.2!
        Me.Field34.Name = "Field34"
        Me.Field34.Left = 0.00!
        Me.Field34.Top = 2.42!
        Me.Field34.Width = 2.40!
        Me.Field34.Height = 0.2!
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Left = 2.50!
        Me.CaptionLabel.Top = 2.42!
        Me.CaptionLabel.Width = 2.40!
        Me.CaptionLabel.Height = 0.2!
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Left = 5.00!
        Me.ValueLabel.Top = 2.42!
        Me.ValueLabel.Width = 2.40!
        Me.ValueLabel.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 2.64!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtTaxID.Name = "txtTaxID"
        Me.txtTaxID.Left = 2.50!
        Me.txtTaxID.Top = 2.64!
        Me.txtTaxID.Width = 2.40!
        Me.txtTaxID.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 5.00!
        Me.txtAddress.Top = 2.64!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.txtCompanySlogan.Name = "txtCompanySlogan"
        Me.txtCompanySlogan.Left = 0.00!
        Me.txtCompanySlogan.Top = 2.86!
        Me.txtCompanySlogan.Width = 2.40!
        Me.txtCompanySlogan.Height = 0.2!
        Me.txtCompanyActivity.Name = "txtCompanyActivity"
        Me.txtCompanyActivity.Left = 2.50!
        Me.txtCompanyActivity.Top = 2.86!
        Me.txtCompanyActivity.Width = 2.40!
        Me.txtCompanyActivity.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 5.00!
        Me.txtCompanyName.Top = 2.86!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.lblControlNumber.Name = "lblControlNumber"
        Me.lblControlNumber.Left = 0.00!
        Me.lblControlNumber.Top = 3.08!
        Me.lblControlNumber.Width = 2.40!
        Me.lblControlNumber.Height = 0.2!
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.Left = 2.50!
        Me.txtCompanyAddress.Top = 3.08!
        Me.txtCompanyAddress.Width = 2.40!
        Me.txtCompanyAddress.Height = 0.2!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 5.00!
        Me.txtCustomerName.Top = 3.08!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.2!
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Left = 0.00!
        Me.txtPhone.Top = 3.30!
        Me.txtPhone.Width = 2.40!
        Me.txtPhone.Height = 0.2!
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Left = 2.50!
        Me.txtInvoiceNumber.Top = 3.30!
        Me.txtInvoiceNumber.Width = 2.40!
        Me.txtInvoiceNumber.Height = 0.2!
        Me.bcInvoiceNumber.Name = "bcInvoiceNumber"
        Me.bcInvoiceNumber.Left = 5.00!
        Me.bcInvoiceNumber.Top = 3.30!
        Me.bcInvoiceNumber.Width = 2.40!
        Me.bcInvoiceNumber.Height = 0.2!
        Me.txtControlNumber.Name = "txtControlNumber"
        Me.txtControlNumber.Left = 0.00!
        Me.txtControlNumber.Top = 3.52!
        Me.txtControlNumber.Width = 2.40!
        Me.txtControlNumber.Height = 0.2!
        Me.txtOrderNumber.Name = "txtOrderNumber"
        Me.txtOrderNumber.Left = 2.50!
        Me.txtOrderNumber.Top = 3.52!
        Me.txtOrderNumber.Width = 2.40!
        Me.txtOrderNumber.Height = 0.2!
        Me.txtSellerCode.Name = "txtSellerCode"
        Me.txtSellerCode.Left = 5.00!
        Me.txtSellerCode.Top = 3.52!
        Me.txtSellerCode.Width = 2.40!
        Me.txtSellerCode.Height = 0.2!
        Me.txtSellerName.Name = "txtSellerName"
        Me.txtSellerName.Left = 0.00!
        Me.txtSellerName.Top = 3.74!
        Me.txtSellerName.Width = 2.40!
        Me.txtSellerName.Height = 0.2!
        Me.txtWarehouse.Name = "txtWarehouse"
        Me.txtWarehouse.Left = 2.50!
        Me.txtWarehouse.Top = 3.74!
        Me.txtWarehouse.Width = 2.40!
        Me.txtWarehouse.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 5.00!
        Me.txtReference.Top = 3.74!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.txtPaymentTerms.Name = "txtPaymentTerms"
        Me.txtPaymentTerms.Left = 0.00!
        Me.txtPaymentTerms.Top = 3.96!
        Me.txtPaymentTerms.Width = 2.40!
        Me.txtPaymentTerms.Height = 0.2!
        Me.txtCurrency.Name = "txtCurrency"
        Me.txtCurrency.Left = 2.50!
        Me.txtCurrency.Top = 3.96!
        Me.txtCurrency.Width = 2.40!
        Me.txtCurrency.Height = 0.2!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 5.00!
        Me.txtDueDate.Top = 3.96!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.2!
        Me.txtDeliveryDate.Name = "txtDeliveryDate"
        Me.txtDeliveryDate.Left = 0.00!
        Me.txtDeliveryDate.Top = 4.18!
        Me.txtDeliveryDate.Width = 2.40!
        Me.txtDeliveryDate.Height = 0.2!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Left = 2.50!
        Me.txtNotes.Top = 4.18!
        Me.txtNotes.Width = 2.40!
        Me.txtNotes.Height = 0.2!
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Left = 5.00!
        Me.lblDueDate.Top = 4.18!
        Me.lblDueDate.Width = 2.40!
        Me.lblDueDate.Height = 0.2!
        Me.lblDeliveryDate.Name = "lblDeliveryDate"
        Me.lblDeliveryDate.Left = 0.00!
        Me.lblDeliveryDate.Top = 4.40!
        Me.lblDeliveryDate.Width = 2.40!
        Me.lblDeliveryDate.Height = 0.2!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAmount, Me.txtUnit, Me.txtSerialNo, Me.txtItemCode, Me.txtDescription, Me.txtQuantity, Me.txtRate, Me.txtTax})
        Me.Detail.Height = 0.66!
        Me.Detail.Name = "Detail"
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
        Me.txtSerialNo.Name = "txtSerialNo"
        Me.txtSerialNo.Left = 5.00!
        Me.txtSerialNo.Top = 0.00!
        Me.txtSerialNo.Width = 2.40!
        Me.txtSerialNo.Height = 0.2!
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Left = 0.00!
        Me.txtItemCode.Top = 0.22!
        Me.txtItemCode.Width = 2.40!
        Me.txtItemCode.Height = 0.2!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 2.50!
        Me.txtDescription.Top = 0.22!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.2!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 5.00!
        Me.txtQuantity.Top = 0.22!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.2!
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Left = 0.00!
        Me.txtRate.Top = 0.44!
        Me.txtRate.Width = 2.40!
        Me.txtRate.Height = 0.2!
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Left = 2.50!
        Me.txtTax.Top = 0.44!
        Me.txtTax.Width = 2.40!
        Me.txtTax.Height = 0.2!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtInvoiceKey, Me.txtGrossAmount, Me.txtVatAmount, Me.txtNetAmount, Me.txtWithholdingAmount, Me.txtStampDutyAmount, Me.txtPayableAmount, Me.txtAmountInWords, Me.txtContact, Me.txtComments, Me.lblVatRate, Me.lblPaymentCash, Me.lblPaymentCheque, Me.lblPaymentBank, Me.lblPaymentCredit, Me.txtBankName, Me.txtChequeNumber, Me.lblBankCaption, Me.lblChequeCaption, Me.txtPaymentDescription, Me.txtPaymentDetails, Me.picStamp, Me.lblHeaderText, Me.lblFooterText, Me.lblDateTop, Me.lblDateBottom, Me.lblCompanyName, Me.lblReceiptNumberTop, Me.txtAlternateContact, Me.lblReceiptNumberBottom})
        Me.PageFooter.Height = 2.20!
        Me.PageFooter.Name = "PageFooter"
        Me.txtInvoiceKey.Name = "txtInvoiceKey"
        Me.txtInvoiceKey.Left = 0.00!
        Me.txtInvoiceKey.Top = 0.00!
        Me.txtInvoiceKey.Width = 2.40!
        Me.txtInvoiceKey.Height = 0.2!
        Me.txtGrossAmount.Name = "txtGrossAmount"
        Me.txtGrossAmount.Left = 2.50!
        Me.txtGrossAmount.Top = 0.00!
        Me.txtGrossAmount.Width = 2.40!
        Me.txtGrossAmount.Height = 0.2!
        Me.txtVatAmount.Name = "txtVatAmount"
        Me.txtVatAmount.Left = 5.00!
        Me.txtVatAmount.Top = 0.00!
        Me.txtVatAmount.Width = 2.40!
        Me.txtVatAmount.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 0.00!
        Me.txtNetAmount.Top = 0.22!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtWithholdingAmount.Name = "txtWithholdingAmount"
        Me.txtWithholdingAmount.Left = 2.50!
        Me.txtWithholdingAmount.Top = 0.22!
        Me.txtWithholdingAmount.Width = 2.40!
        Me.txtWithholdingAmount.Height = 0.2!
        Me.txtStampDutyAmount.Name = "txtStampDutyAmount"
        Me.txtStampDutyAmount.Left = 5.00!
        Me.txtStampDutyAmount.Top = 0.22!
        Me.txtStampDutyAmount.Width = 2.40!
        Me.txtStampDutyAmount.Height = 0.2!
        Me.txtPayableAmount.Name = "txtPayableAmount"
        Me.txtPayableAmount.Left = 0.00!
        Me.txtPayableAmount.Top = 0.44!
        Me.txtPayableAmount.Width = 2.40!
        Me.txtPayableAmount.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 2.50!
        Me.txtAmountInWords.Top = 0.44!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Left = 5.00!
        Me.txtContact.Top = 0.44!
        Me.txtContact.Width = 2.40!
        Me.txtContact.Height = 0.2!
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Left = 0.00!
        Me.txtComments.Top = 0.66!
        Me.txtComments.Width = 2.40!
        Me.txtComments.Height = 0.2!
        Me.lblVatRate.Name = "lblVatRate"
        Me.lblVatRate.Left = 2.50!
        Me.lblVatRate.Top = 0.66!
        Me.lblVatRate.Width = 2.40!
        Me.lblVatRate.Height = 0.2!
        Me.lblPaymentCash.Name = "lblPaymentCash"
        Me.lblPaymentCash.Left = 5.00!
        Me.lblPaymentCash.Top = 0.66!
        Me.lblPaymentCash.Width = 2.40!
        Me.lblPaymentCash.Height = 0.2!
        Me.lblPaymentCheque.Name = "lblPaymentCheque"
        Me.lblPaymentCheque.Left = 0.00!
        Me.lblPaymentCheque.Top = 0.88!
        Me.lblPaymentCheque.Width = 2.40!
        Me.lblPaymentCheque.Height = 0.2!
        Me.lblPaymentBank.Name = "lblPaymentBank"
        Me.lblPaymentBank.Left = 2.50!
        Me.lblPaymentBank.Top = 0.88!
        Me.lblPaymentBank.Width = 2.40!
        Me.lblPaymentBank.Height = 0.2!
        Me.lblPaymentCredit.Name = "lblPaymentCredit"
        Me.lblPaymentCredit.Left = 5.00!
        Me.lblPaymentCredit.Top = 0.88!
        Me.lblPaymentCredit.Width = 2.40!
        Me.lblPaymentCredit.Height = 0.2!
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Left = 0.00!
        Me.txtBankName.Top = 1.10!
        Me.txtBankName.Width = 2.40!
        Me.txtBankName.Height = 0.2!
        Me.txtChequeNumber.Name = "txtChequeNumber"
        Me.txtChequeNumber.Left = 2.50!
        Me.txtChequeNumber.Top = 1.10!
        Me.txtChequeNumber.Width = 2.40!
        Me.txtChequeNumber.Height = 0.2!
        Me.lblBankCaption.Name = "lblBankCaption"
        Me.lblBankCaption.Left = 5.00!
        Me.lblBankCaption.Top = 1.10!
        Me.lblBankCaption.Width = 2.40!
        Me.lblBankCaption.Height = 0.2!
        Me.lblChequeCaption.Name = "lblChequeCaption"
        Me.lblChequeCaption.Left = 0.00!
        Me.lblChequeCaption.Top = 1.32!
        Me.lblChequeCaption.Width = 2.40!
        Me.lblChequeCaption.Height = 0.2!
        Me.txtPaymentDescription.Name = "txtPaymentDescription"
        Me.txtPaymentDescription.Left = 2.50!
        Me.txtPaymentDescription.Top = 1.32!
        Me.txtPaymentDescription.Width = 2.40!
        Me.txtPaymentDescription.Height = 0.2!
        Me.txtPaymentDetails.Name = "txtPaymentDetails"
        Me.txtPaymentDetails.Left = 5.00!
        Me.txtPaymentDetails.Top = 1.32!
        Me.txtPaymentDetails.Width = 2.40!
        Me.txtPaymentDetails.Height = 0.2!
        Me.picStamp.Name = "picStamp"
        Me.picStamp.Left = 0.00!
        Me.picStamp.Top = 1.54!
        Me.picStamp.Width = 2.40!
        Me.picStamp.Height = 0.2!
        Me.lblHeaderText.Name = "lblHeaderText"
        Me.lblHeaderText.Left = 2.50!
        Me.lblHeaderText.Top = 1.54!
        Me.lblHeaderText.Width = 2.40!
        Me.lblHeaderText.Height = 0.2!
        Me.lblFooterText.Name = "lblFooterText"
        Me.lblFooterText.Left = 5.00!
        Me.lblFooterText.Top = 1.54!
        Me.lblFooterText.Width = 2.40!
        Me.lblFooterText.Height = 0.2!
        Me.lblDateTop.Name = "lblDateTop"
        Me.lblDateTop.Left = 0.00!
        Me.lblDateTop.Top = 1.76!
        Me.lblDateTop.Width = 2.40!
        Me.lblDateTop.Height = 0.2!
        Me.lblDateBottom.Name = "lblDateBottom"
        Me.lblDateBottom.Left = 2.50!
        Me.lblDateBottom.Top = 1.76!
        Me.lblDateBottom.Width = 2.40!
        Me.lblDateBottom.Height = 0.2!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Left = 5.00!
        Me.lblCompanyName.Top = 1.76!
        Me.lblCompanyName.Width = 2.40!
        Me.lblCompanyName.Height = 0.2!
        Me.lblReceiptNumberTop.Name = "lblReceiptNumberTop"
        Me.lblReceiptNumberTop.Left = 0.00!
        Me.lblReceiptNumberTop.Top = 1.98!
        Me.lblReceiptNumberTop.Width = 2.40!
        Me.lblReceiptNumberTop.Height = 0.2!
        Me.txtAlternateContact.Name = "txtAlternateContact"
        Me.txtAlternateContact.Left = 2.50!
        Me.txtAlternateContact.Top = 1.98!
        Me.txtAlternateContact.Width = 2.40!
        Me.txtAlternateContact.Height = 0.2!
        Me.lblReceiptNumberBottom.Name = "lblReceiptNumberBottom"
        Me.lblReceiptNumberBottom.Left = 5.00!
        Me.lblReceiptNumberBottom.Top = 1.98!
        Me.lblReceiptNumberBottom.Width = 2.40!
        Me.lblReceiptNumberBottom.Height = 0.2!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
    End Sub
End Class
