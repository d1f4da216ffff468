Partial Public Class arReceiptTaxA409
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    Friend WithEvents txtField01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField09 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnitPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtField22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblReceiptNo As DataDynamics.ActiveReports.Label
    Friend WithEvents txtInvoiceNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscountAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOtherTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooterNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDiscountCaption As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblSignature As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTaxNumber As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentDetails As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSubtitle As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDetails As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxDetails As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents bcNumber As DataDynamics.ActiveReports.Barcode
    Friend WithEvents txtSeries As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentMethod As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPurpose As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentDetails As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLoading As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDelivery As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtIssueTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVehicle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblIssueTime As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDeliveryDate As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeReport()
        Me.HeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailSection = New DataDynamics.ActiveReports.Detail()
        Me._footerSection = New DataDynamics.ActiveReports.PageFooter()
        Me.txtField01 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField02 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField03 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField04 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField05 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField06 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField07 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField08 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField09 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField10 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField11 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField12 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField13 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField14 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField15 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField16 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField17 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField18 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField19 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField20 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField21 = New DataDynamics.ActiveReports.TextBox()
        Me.txtField22 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTitle = New DataDynamics.ActiveReports.TextBox()
        Me.lblReceiptNo = New DataDynamics.ActiveReports.Label()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.lblTitle = New DataDynamics.ActiveReports.Label()
        Me.lblNote = New DataDynamics.ActiveReports.Label()
        Me.lblSubtitle = New DataDynamics.ActiveReports.Label()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtDetails = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxDetails = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumber = New DataDynamics.ActiveReports.TextBox()
        Me.bcNumber = New DataDynamics.ActiveReports.Barcode()
        Me.txtSeries = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomer = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentMethod = New DataDynamics.ActiveReports.TextBox()
        Me.txtPurpose = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentDetails = New DataDynamics.ActiveReports.TextBox()
        Me.txtLoading = New DataDynamics.ActiveReports.TextBox()
        Me.txtDelivery = New DataDynamics.ActiveReports.TextBox()
        Me.txtIssueTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtVehicle = New DataDynamics.ActiveReports.TextBox()
        Me.lblIssueTime = New DataDynamics.ActiveReports.Label()
        Me.lblDeliveryDate = New DataDynamics.ActiveReports.Label()
        Me.txtLineNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnitPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscountAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtOtherTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtGrandTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooterNote = New DataDynamics.ActiveReports.TextBox()
        Me.lblDiscountCaption = New DataDynamics.ActiveReports.Label()
        Me.lblSignature = New DataDynamics.ActiveReports.Label()
        Me.lblTaxNumber = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentDetails = New DataDynamics.ActiveReports.Label()
        '
        'HeaderSection
        '
        Me.HeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtField01, Me.txtField02, Me.txtField03, Me.txtField04, Me.txtField05, Me.txtField06, Me.txtField07, Me.txtField08, Me.txtField09, Me.txtField10, Me.txtField11, Me.txtField12, Me.txtField13, Me.txtField14, Me.txtField15, Me.txtField16, Me.txtField17, Me.txtField18, Me.txtField19, Me.txtField20, Me.txtField21, Me.txtField22, Me.txtTitle, Me.lblReceiptNo, Me.txtRemarks, Me.picLogo, Me.lblTitle, Me.lblNote, Me.lblSubtitle, Me.txtCompanyName, Me.txtDetails, Me.txtCompanyInfo, Me.txtTaxDetails, Me.txtNumber, Me.bcNumber, Me.txtSeries, Me.txtCustomer, Me.txtPaymentMethod, Me.txtPurpose, Me.txtPaymentDetails, Me.txtLoading, Me.txtDelivery, Me.txtIssueTime, Me.txtDeliveryDate, Me.txtVehicle, Me.lblIssueTime, Me.lblDeliveryDate})
        Me.HeaderSection.Height = 3.52!
        Me.HeaderSection.Name = "HeaderSection"
        Me.txtField01.Name = "txtField01"
        Me.txtField01.Left = 0.00!
        Me.txtField01.Top = 0.00!
        Me.txtField01.Width = 2.40!
        Me.txtField01.Height = 0.2!
        Me.txtField02.Name = "txtField02"
        Me.txtField02.Left = 2.50!
        Me.txtField02.Top = 0.00!
        Me.txtField02.Width = 2.40!
        Me.txtField02.Height = 0.2!
        Me.txtField03.Name = "txtField03"
        Me.txtField03.Left = 5.00!
        Me.txtField03.Top = 0.00!
        Me.txtField03.Width = 2.40!
        Me.txtField03.Height = 0.2!
        Me.txtField04.Name = "txtField04"
        Me.txtField04.Left = 0.00!
        Me.txtField04.Top = 0.22!
        Me.txtField04.Width = 2.40!
        Me.txtField04.Height = 0.2!
        Me.txtField05.Name = "txtField05"
        Me.txtField05.Left = 2.50!
        Me.txtField05.Top = 0.22!
        Me.txtField05.Width = 2.40!
        Me.txtField05.Height = 0.2!
        Me.txtField06.Name = "txtField06"
        Me.txtField06.Left = 5.00!
        Me.txtField06.Top = 0.22!
        Me.txtField06.Width = 2.40!
        Me.txtField06.Height = 0.2!
        Me.txtField07.Name = "txtField07"
        Me.txtField07.Left = 0.00!
        Me.txtField07.Top = 0.44!
        Me.txtField07.Width = 2.40!
        Me.txtField07.Height = 0.2!
        Me.txtField08.Name = "txtField08"
        Me.txtField08.Left = 2.50!
        Me.txtField08.Top = 0.44!
        Me.txtField08.Width = 2.40!
        Me.txtField08.Height = 0.2!
        Me.txtField09.Name = "txtField09"
        Me.txtField09.Left = 5.00!
        Me.txtField09.Top = 0.44!
        Me.txtField09.Width = 2.40!
        Me.txtField09.Height = 0.2!
        Me.txtField10.Name = "txtField10"
        Me.txtField10.Left = 0.00!
        Me.txtField10.Top = 0.66!
        Me.txtField10.Width = 2.40!
        Me.txtField10.Height = 0.2!
        Me.txtField11.Name = "txtField11"
        Me.txtField11.Left = 2.50!
        Me.txtField11.Top = 0.66!
        Me.txtField11.Width = 2.40!
        Me.txtField11.Height = 0.2!
        Me.txtField12.Name = "txtField12"
        Me.txtField12.Left = 5.00!
        Me.txtField12.Top = 0.66!
        Me.txtField12.Width = 2.40!
        Me.txtField12.Height = 0.2!
        Me.txtField13.Name = "txtField13"
        Me.txtField13.Left = 0.00!
        Me.txtField13.Top = 0.88!
        Me.txtField13.Width = 2.40!
        Me.txtField13.Height = 0.2!
        Me.txtField14.Name = "txtField14"
        Me.txtField14.Left = 2.50!
        Me.txtField14.Top = 0.88!
        Me.txtField14.Width = 2.40!
        Me.txtField14.Height = 0.2!
        Me.txtField15.Name = "txtField15"
        Me.txtField15.Left = 5.00!
        Me.txtField15.Top = 0.88!
        Me.txtField15.Width = 2.40!
        Me.txtField15.Height = 0.2!
        Me.txtField16.Name = "txtField16"
        Me.txtField16.Left = 0.00!
        Me.txtField16.Top = 1.10!
        Me.txtField16.Width = 2.40!
        Me.txtField16.Height = 0.2!
        Me.txtField17.Name = "txtField17"
        Me.txtField17.Left = 2.50!
        Me.txtField17.Top = 1.10!
        Me.txtField17.Width = 2.40!
        Me.txtField17.Height = 0.2!
        Me.txtField18.Name = "txtField18"
        Me.txtField18.Left = 5.00!
        Me.txtField18.Top = 1.10!
        Me.txtField18.Width = 2.40!
        Me.txtField18.Height = 0.2!
        Me.txtField19.Name = "txtField19"
        Me.txtField19.Left = 0.00!
        Me.txtField19.Top = 1.32!
        Me.txtField19.Width = 2.40!
        Me.txtField19.Height = 0.2!
        Me.txtField20.Name = "txtField20"
        Me.txtField20.Left = 2.50!
        Me.txtField20.Top = 1.32!
        Me.txtField20.Width = 2.40!
        Me.txtField20.Height = 0.2!
        Me.txtField21.Name = "txtField21"
        Me.txtField21.Left = 5.00!
        Me.txtField21.Top = 1.32!
        Me.txtField21.Width = 2.40!
        Me.txtField21.Height = 0.2!
        Me.txtField22.Name = "txtField22"
        Me.txtField22.Left = 0.00!
        Me.txtField22.Top = 1.54!
        Me.txtField22.Width = 2.40!
        Me.txtField22.Height = 0.2!
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Left = 2.50!
        Me.txtTitle.Top = 1.54!
        Me.txtTitle.Width = 2.40!
        Me.txtTitle.Height = 0.2!
        Me.lblReceiptNo.Name = "lblReceiptNo"
        Me.lblReceiptNo.Left = 5.00!
        Me.lblReceiptNo.Top = 1.54!
        Me.lblReceiptNo.Width = 2.40!
        Me.lblReceiptNo.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 0.00!
        Me.txtRemarks.Top = 1.76!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 2.50!
        Me.picLogo.Top = 1.76!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Left = 5.00!
        Me.lblTitle.Top = 1.76!
        Me.lblTitle.Width = 2.40!
        Me.lblTitle.Height = 0.2!
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Left = 0.00!
        Me.lblNote.Top = 1.98!
        Me.lblNote.Width = 2.40!
        Me.lblNote.Height = 0.2!
        Me.lblSubtitle.Name = "lblSubtitle"
        Me.lblSubtitle.Left = 2.50!
        Me.lblSubtitle.Top = 1.98!
        Me.lblSubtitle.Width = 2.40!
        Me.lblSubtitle.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 5.00!
        Me.txtCompanyName.Top = 1.98!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.Left = 0.00!
        Me.txtDetails.Top = 2.20!
        Me.txtDetails.Width = 2.40!
        Me.txtDetails.Height = 0.2!
        Me.txtCompanyInfo.Name = "txtCompanyInfo"
        Me.txtCompanyInfo.Left = 2.50!
        Me.txtCompanyInfo.Top = 2.20!
        Me.txtCompanyInfo.Width = 2.40!
        Me.txtCompanyInfo.Height = 0.2!
        Me.txtTaxDetails.Name = "txtTaxDetails"
        Me.txtTaxDetails.Left = 5.00!
        Me.txtTaxDetails.Top = 2.20!
        Me.txtTaxDetails.Width = 2.40!
        Me.txtTaxDetails.Height = 0.2!
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Left = 0.00!
        Me.txtNumber.Top = 2.42!
        Me.txtNumber.Width = 2.40!
        Me.txtNumber.Height = 0.2!
        Me.bcNumber.Name = "bcNumber"
        Me.bcNumber.Left = 2.50!
        Me.bcNumber.Top = 2.42!
        Me.bcNumber.Width = 2.40!
        Me.bcNumber.Height = 0.2!
        Me.txtSeries.Name = "txtSeries"
        Me.txtSeries.Left = 5.00!
        Me.txtSeries.Top = 2.42!
        Me.txtSeries.Width = 2.40!
        Me.txtSeries.Height = 0.2!
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Left = 0.00!
        Me.txtCustomer.Top = 2.64!
        Me.txtCustomer.Width = 2.40!
        Me.txtCustomer.Height = 0.2!
        Me.txtPaymentMethod.Name = "txtPaymentMethod"
        Me.txtPaymentMethod.Left = 2.50!
        Me.txtPaymentMethod.Top = 2.64!
        Me.txtPaymentMethod.Width = 2.40!
        Me.txtPaymentMethod.Height = 0.2!
        Me.txtPurpose.Name = "txtPurpose"
        Me.txtPurpose.Left = 5.00!
        Me.txtPurpose.Top = 2.64!
        Me.txtPurpose.Width = 2.40!
        Me.txtPurpose.Height = 0.2!
        Me.txtPaymentDetails.Name = "txtPaymentDetails"
        Me.txtPaymentDetails.Left = 0.00!
        Me.txtPaymentDetails.Top = 2.86!
        Me.txtPaymentDetails.Width = 2.40!
        Me.txtPaymentDetails.Height = 0.2!
        Me.txtLoading.Name = "txtLoading"
        Me.txtLoading.Left = 2.50!
        Me.txtLoading.Top = 2.86!
        Me.txtLoading.Width = 2.40!
        Me.txtLoading.Height = 0.2!
        Me.txtDelivery.Name = "txtDelivery"
        Me.txtDelivery.Left = 5.00!
        Me.txtDelivery.Top = 2.86!
        Me.txtDelivery.Width = 2.40!
        Me.txtDelivery.Height = 0.2!
        Me.txtIssueTime.Name = "txtIssueTime"
        Me.txtIssueTime.Left = 0.00!
        Me.txtIssueTime.Top = 3.08!
        Me.txtIssueTime.Width = 2.40!
        Me.txtIssueTime.Height = 0.2!
        Me.txtDeliveryDate.Name = "txtDeliveryDate"
        Me.txtDeliveryDate.Left = 2.50!
        Me.txtDeliveryDate.Top = 3.08!
        Me.txtDeliveryDate.Width = 2.40!
        Me.txtDeliveryDate.Height = 0.2!
        Me.txtVehicle.Name = "txtVehicle"
        Me.txtVehicle.Left = 5.00!
        Me.txtVehicle.Top = 3.08!
        Me.txtVehicle.Width = 2.40!
        Me.txtVehicle.Height = 0.2!
        Me.lblIssueTime.Name = "lblIssueTime"
        Me.lblIssueTime.Left = 0.00!
        Me.lblIssueTime.Top = 3.30!
        Me.lblIssueTime.Width = 2.40!
        Me.lblIssueTime.Height = 0.2!
        Me.lblDeliveryDate.Name = "lblDeliveryDate"
        Me.lblDeliveryDate.Left = 2.50!
        Me.lblDeliveryDate.Top = 3.30!
        Me.lblDeliveryDate.Width = 2.40!
        Me.lblDeliveryDate.Height = 0.2!
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtLineNo, Me.txtDescription, Me.txtQuantity, Me.txtUnitPrice, Me.txtTax, Me.txtAmount, Me.txtUnit})
        Me.DetailSection.Height = 0.66!
        Me.DetailSection.Name = "DetailSection"
        Me.txtLineNo.Name = "txtLineNo"
        Me.txtLineNo.Left = 0.00!
        Me.txtLineNo.Top = 0.00!
        Me.txtLineNo.Width = 2.40!
        Me.txtLineNo.Height = 0.2!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 2.50!
        Me.txtDescription.Top = 0.00!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.2!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 5.00!
        Me.txtQuantity.Top = 0.00!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.2!
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.txtUnitPrice.Left = 0.00!
        Me.txtUnitPrice.Top = 0.22!
        Me.txtUnitPrice.Width = 2.40!
        Me.txtUnitPrice.Height = 0.2!
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Left = 2.50!
        Me.txtTax.Top = 0.22!
        Me.txtTax.Width = 2.40!
        Me.txtTax.Height = 0.2!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 5.00!
        Me.txtAmount.Top = 0.22!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 0.00!
        Me.txtUnit.Top = 0.44!
        Me.txtUnit.Width = 2.40!
        Me.txtUnit.Height = 0.2!
        '
        '_footerSection
        '
        Me._footerSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtInvoiceNumber, Me.txtTotalAmount, Me.txtDiscountAmount, Me.txtNetAmount, Me.txtTaxAmount, Me.txtOtherTax, Me.txtGrandTotal, Me.txtAmountInWords, Me.txtFooterNote, Me.lblDiscountCaption, Me.lblSignature, Me.lblTaxNumber, Me.lblPaymentDetails})
        Me._footerSection.Height = 1.10!
        Me._footerSection.Name = "_footerSection"
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Left = 0.00!
        Me.txtInvoiceNumber.Top = 0.00!
        Me.txtInvoiceNumber.Width = 2.40!
        Me.txtInvoiceNumber.Height = 0.2!
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Left = 2.50!
        Me.txtTotalAmount.Top = 0.00!
        Me.txtTotalAmount.Width = 2.40!
        Me.txtTotalAmount.Height = 0.2!
        Me.txtDiscountAmount.Name = "txtDiscountAmount"
        Me.txtDiscountAmount.Left = 5.00!
        Me.txtDiscountAmount.Top = 0.00!
        Me.txtDiscountAmount.Width = 2.40!
        Me.txtDiscountAmount.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 0.00!
        Me.txtNetAmount.Top = 0.22!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtTaxAmount.Name = "txtTaxAmount"
        Me.txtTaxAmount.Left = 2.50!
        Me.txtTaxAmount.Top = 0.22!
        Me.txtTaxAmount.Width = 2.40!
        Me.txtTaxAmount.Height = 0.2!
        Me.txtOtherTax.Name = "txtOtherTax"
        Me.txtOtherTax.Left = 5.00!
        Me.txtOtherTax.Top = 0.22!
        Me.txtOtherTax.Width = 2.40!
        Me.txtOtherTax.Height = 0.2!
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.Left = 0.00!
        Me.txtGrandTotal.Top = 0.44!
        Me.txtGrandTotal.Width = 2.40!
        Me.txtGrandTotal.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 2.50!
        Me.txtAmountInWords.Top = 0.44!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtFooterNote.Name = "txtFooterNote"
        Me.txtFooterNote.Left = 5.00!
        Me.txtFooterNote.Top = 0.44!
        Me.txtFooterNote.Width = 2.40!
        Me.txtFooterNote.Height = 0.2!
        Me.lblDiscountCaption.Name = "lblDiscountCaption"
        Me.lblDiscountCaption.Left = 0.00!
        Me.lblDiscountCaption.Top = 0.66!
        Me.lblDiscountCaption.Width = 2.40!
        Me.lblDiscountCaption.Height = 0.2!
        Me.lblSignature.Name = "lblSignature"
        Me.lblSignature.Left = 2.50!
        Me.lblSignature.Top = 0.66!
        Me.lblSignature.Width = 2.40!
        Me.lblSignature.Height = 0.2!
        Me.lblTaxNumber.Name = "lblTaxNumber"
        Me.lblTaxNumber.Left = 5.00!
        Me.lblTaxNumber.Top = 0.66!
        Me.lblTaxNumber.Width = 2.40!
        Me.lblTaxNumber.Height = 0.2!
        Me.lblPaymentDetails.Name = "lblPaymentDetails"
        Me.lblPaymentDetails.Left = 0.00!
        Me.lblPaymentDetails.Top = 0.88!
        Me.lblPaymentDetails.Width = 2.40!
        Me.lblPaymentDetails.Height = 0.2!
        Me.Sections.Add(Me.HeaderSection)
        Me.Sections.Add(Me.DetailSection)
        Me.Sections.Add(Me._footerSection)
    End Sub
End Class
