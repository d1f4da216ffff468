Partial Public Class arReceiptTaxA407
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents ReportLabel01 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportPicture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents ReportLabel02 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportShape01 As DataDynamics.ActiveReports.Shape
    Private WithEvents ReportLabel03 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel04 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel05 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel06 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel07 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportShape02 As DataDynamics.ActiveReports.Shape
    Private WithEvents ReportLabel08 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel09 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel10 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel11 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel12 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel13 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel14 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel15 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel16 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel17 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel18 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel19 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel20 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel21 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel22 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel23 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel24 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel25 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel26 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel27 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel28 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportCrossSectionBox01 As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents ReportLabel29 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel30 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox24 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel31 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportTextBox25 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportTextBox26 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportLabel32 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel33 As DataDynamics.ActiveReports.Label
    Private WithEvents ReportLabel34 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDocTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents TextField01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField09 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField25 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextField26 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents PrintByTextBox As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCounter As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAdvance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeposit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountPaid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooterNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNote As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyLine2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerNameCopy As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerBranch As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDocDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDocDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDueDate As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportPageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.ReportDetail = New DataDynamics.ActiveReports.Detail()
        Me.ReportPageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.NetDiscountTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.ReferenceDocTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.ConditionTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.InvoiceIdTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.TextField01 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField02 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField03 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField04 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField05 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField06 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField07 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField08 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField09 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField10 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField11 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField12 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField13 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField14 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField15 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField16 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField17 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField18 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField19 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField20 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField21 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField22 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField23 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField24 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField25 = New DataDynamics.ActiveReports.TextBox()
        Me.TextField26 = New DataDynamics.ActiveReports.TextBox()
        Me.PrintByTextBox = New DataDynamics.ActiveReports.TextBox()
        Me._remarkTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me._addressTextBox = New DataDynamics.ActiveReports.TextBox()
        Me._customerNameTextBox = New DataDynamics.ActiveReports.TextBox()
        Me._customerTaxIdTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.lblDocTitle = New DataDynamics.ActiveReports.Label()
        Me.lblNote = New DataDynamics.ActiveReports.Label()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyLine2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxId = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerNameCopy = New DataDynamics.ActiveReports.TextBox()
        Me.txtNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerBranch = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress4 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerTaxId = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtDocDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemark = New DataDynamics.ActiveReports.TextBox()
        Me.lblDocDate = New DataDynamics.ActiveReports.Label()
        Me.lblDueDate = New DataDynamics.ActiveReports.Label()
        Me.txtCounter = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me._discountTextBox = New DataDynamics.ActiveReports.TextBox()
        Me._grandTotalTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceId = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox()
        Me.txtAdvance = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeposit = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountPaid = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooterNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.lblDiscount = New DataDynamics.ActiveReports.Label()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReceiptNo = New DataDynamics.ActiveReports.Label()
        '
        'ReportPageHeader
        '
        Me.ReportPageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.NetDiscountTextBox, Me.ReferenceDocTextBox, Me.ConditionTextBox, Me.InvoiceIdTextBox, Me.TextField01, Me.TextField02, Me.TextField03, Me.TextField04, Me.TextField05, Me.TextField06, Me.TextField07, Me.TextField08, Me.TextField09, Me.TextField10, Me.TextField11, Me.TextField12, Me.TextField13, Me.TextField14, Me.TextField15, Me.TextField16, Me.TextField17, Me.TextField18, Me.TextField19, Me.TextField20, Me.TextField21, Me.TextField22, Me.TextField23, Me.TextField24, Me.TextField25, Me.TextField26, Me.PrintByTextBox, Me._remarkTextBox, Me.picLogo, Me._addressTextBox, Me._customerNameTextBox, Me._customerTaxIdTextBox, Me.lblDocTitle, Me.lblNote, Me.txtReference, Me.txtCompanyName, Me.txtAddress, Me.txtCompanyLine2, Me.txtTaxId, Me.txtCustomerName, Me.txtCustomerNameCopy, Me.txtNote, Me.txtCustomerBranch, Me.txtAddress1, Me.txtAddress2, Me.txtAddress3, Me.txtAddress4, Me.txtCustomerTaxId, Me.txtCustomerPhone, Me.txtDocDate, Me.txtDueDate, Me.txtRemark, Me.lblDocDate, Me.lblDueDate})
        Me.ReportPageHeader.Height = 4.40!
        Me.ReportPageHeader.Name = "ReportPageHeader"
        Me.NetDiscountTextBox.Name = "NetDiscountTextBox"
        Me.NetDiscountTextBox.Left = 0.00!
        Me.NetDiscountTextBox.Top = 0.00!
        Me.NetDiscountTextBox.Width = 2.40!
        Me.NetDiscountTextBox.Height = 0.2!
        Me.ReferenceDocTextBox.Name = "ReferenceDocTextBox"
        Me.ReferenceDocTextBox.Left = 2.50!
        Me.ReferenceDocTextBox.Top = 0.00!
        Me.ReferenceDocTextBox.Width = 2.40!
        Me.ReferenceDocTextBox.Height = 0.2!
        Me.ConditionTextBox.Name = "ConditionTextBox"
        Me.ConditionTextBox.Left = 5.00!
        Me.ConditionTextBox.Top = 0.00!
        Me.ConditionTextBox.Width = 2.40!
        Me.ConditionTextBox.Height = 0.2!
        Me.InvoiceIdTextBox.Name = "InvoiceIdTextBox"
        Me.InvoiceIdTextBox.Left = 0.00!
        Me.InvoiceIdTextBox.Top = 0.22!
        Me.InvoiceIdTextBox.Width = 2.40!
        Me.InvoiceIdTextBox.Height = 0.2!
        Me.TextField01.Name = "TextField01"
        Me.TextField01.Left = 2.50!
        Me.TextField01.Top = 0.22!
        Me.TextField01.Width = 2.40!
        Me.TextField01.Height = 0.2!
        Me.TextField02.Name = "TextField02"
        Me.TextField02.Left = 5.00!
        Me.TextField02.Top = 0.22!
        Me.TextField02.Width = 2.40!
        Me.TextField02.Height = 0.2!
        Me.TextField03.Name = "TextField03"
        Me.TextField03.Left = 0.00!
        Me.TextField03.Top = 0.44!
        Me.TextField03.Width = 2.40!
        Me.TextField03.Height = 0.2!
        Me.TextField04.Name = "TextField04"
        Me.TextField04.Left = 2.50!
        Me.TextField04.Top = 0.44!
        Me.TextField04.Width = 2.40!
        Me.TextField04.Height = 0.2!
        Me.TextField05.Name = "TextField05"
        Me.TextField05.Left = 5.00!
        Me.TextField05.Top = 0.44!
        Me.TextField05.Width = 2.40!
        Me.TextField05.Height = 0.2!
        Me.TextField06.Name = "TextField06"
        Me.TextField06.Left = 0.00!
        Me.TextField06.Top = 0.66!
        Me.TextField06.Width = 2.40!
        Me.TextField06.Height = 0.2!
        Me.TextField07.Name = "TextField07"
        Me.TextField07.Left = 2.50!
        Me.TextField07.Top = 0.66!
        Me.TextField07.Width = 2.40!
        Me.TextField07.Height = 0.2!
        Me.TextField08.Name = "TextField08"
        Me.TextField08.Left = 5.00!
        Me.TextField08.Top = 0.66!
        Me.TextField08.Width = 2.40!
        Me.TextField08.Height = 0.2!
        Me.TextField09.Name = "TextField09"
        Me.TextField09.Left = 0.00!
        Me.TextField09.Top = 0.88!
        Me.TextField09.Width = 2.40!
        Me.TextField09.Height = 0.2!
        Me.TextField10.Name = "TextField10"
        Me.TextField10.Left = 2.50!
        Me.TextField10.Top = 0.88!
        Me.TextField10.Width = 2.40!
        Me.TextField10.Height = 0.2!
        Me.TextField11.Name = "TextField11"
        Me.TextField11.Left = 5.00!
        Me.TextField11.Top = 0.88!
        Me.TextField11.Width = 2.40!
        Me.TextField11.Height = 0.2!
        Me.TextField12.Name = "TextField12"
        Me.TextField12.Left = 0.00!
        Me.TextField12.Top = 1.10!
        Me.TextField12.Width = 2.40!
        Me.TextField12.Height = 0.2!
        Me.TextField13.Name = "TextField13"
        Me.TextField13.Left = 2.50!
        Me.TextField13.Top = 1.10!
        Me.TextField13.Width = 2.40!
        Me.TextField13.Height = 0.2!
        Me.TextField14.Name = "TextField14"
        Me.TextField14.Left = 5.00!
        Me.TextField14.Top = 1.10!
        Me.TextField14.Width = 2.40!
        Me.TextField14.Height = 0.2!
        Me.TextField15.Name = "TextField15"
        Me.TextField15.Left = 0.00!
        Me.TextField15.Top = 1.32!
        Me.TextField15.Width = 2.40!
        Me.TextField15.Height = 0.2!
        Me.TextField16.Name = "TextField16"
        Me.TextField16.Left = 2.50!
        Me.TextField16.Top = 1.32!
        Me.TextField16.Width = 2.40!
        Me.TextField16.Height = 0.2!
        Me.TextField17.Name = "TextField17"
        Me.TextField17.Left = 5.00!
        Me.TextField17.Top = 1.32!
        Me.TextField17.Width = 2.40!
        Me.TextField17.Height = 0.2!
        Me.TextField18.Name = "TextField18"
        Me.TextField18.Left = 0.00!
        Me.TextField18.Top = 1.54!
        Me.TextField18.Width = 2.40!
        Me.TextField18.Height = 0.2!
        Me.TextField19.Name = "TextField19"
        Me.TextField19.Left = 2.50!
        Me.TextField19.Top = 1.54!
        Me.TextField19.Width = 2.40!
        Me.TextField19.Height = 0.2!
        Me.TextField20.Name = "TextField20"
        Me.TextField20.Left = 5.00!
        Me.TextField20.Top = 1.54!
        Me.TextField20.Width = 2.40!
        Me.TextField20.Height = 0.2!
        Me.TextField21.Name = "TextField21"
        Me.TextField21.Left = 0.00!
        Me.TextField21.Top = 1.76!
        Me.TextField21.Width = 2.40!
        Me.TextField21.Height = 0.2!
        Me.TextField22.Name = "TextField22"
        Me.TextField22.Left = 2.50!
        Me.TextField22.Top = 1.76!
        Me.TextField22.Width = 2.40!
        Me.TextField22.Height = 0.2!
        Me.TextField23.Name = "TextField23"
        Me.TextField23.Left = 5.00!
        Me.TextField23.Top = 1.76!
        Me.TextField23.Width = 2.40!
        Me.TextField23.Height = 0.2!
        Me.TextField24.Name = "TextField24"
        Me.TextField24.Left = 0.00!
        Me.TextField24.Top = 1.98!
        Me.TextField24.Width = 2.40!
        Me.TextField24.Height = 0.2!
        Me.TextField25.Name = "TextField25"
        Me.TextField25.Left = 2.50!
        Me.TextField25.Top = 1.98!
        Me.TextField25.Width = 2.40!
        Me.TextField25.Height = 0.2!
        Me.TextField26.Name = "TextField26"
        Me.TextField26.Left = 5.00!
        Me.TextField26.Top = 1.98!
        Me.TextField26.Width = 2.40!
        Me.TextField26.Height = 0.2!
        Me.PrintByTextBox.Name = "PrintByTextBox"
        Me.PrintByTextBox.Left = 0.00!
        Me.PrintByTextBox.Top = 2.20!
        Me.PrintByTextBox.Width = 2.40!
        Me.PrintByTextBox.Height = 0.2!
        Me._remarkTextBox.Name = "_remarkTextBox"
        Me._remarkTextBox.Left = 2.50!
        Me._remarkTextBox.Top = 2.20!
        Me._remarkTextBox.Width = 2.40!
        Me._remarkTextBox.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 5.00!
        Me.picLogo.Top = 2.20!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me._addressTextBox.Name = "_addressTextBox"
        Me._addressTextBox.Left = 0.00!
        Me._addressTextBox.Top = 2.42!
        Me._addressTextBox.Width = 2.40!
        Me._addressTextBox.Height = 0.2!
        Me._customerNameTextBox.Name = "_customerNameTextBox"
        Me._customerNameTextBox.Left = 2.50!
        Me._customerNameTextBox.Top = 2.42!
        Me._customerNameTextBox.Width = 2.40!
        Me._customerNameTextBox.Height = 0.2!
        Me._customerTaxIdTextBox.Name = "_customerTaxIdTextBox"
        Me._customerTaxIdTextBox.Left = 5.00!
        Me._customerTaxIdTextBox.Top = 2.42!
        Me._customerTaxIdTextBox.Width = 2.40!
        Me._customerTaxIdTextBox.Height = 0.2!
        Me.lblDocTitle.Name = "lblDocTitle"
        Me.lblDocTitle.Left = 0.00!
        Me.lblDocTitle.Top = 2.64!
        Me.lblDocTitle.Width = 2.40!
        Me.lblDocTitle.Height = 0.2!
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Left = 2.50!
        Me.lblNote.Top = 2.64!
        Me.lblNote.Width = 2.40!
        Me.lblNote.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 5.00!
        Me.txtReference.Top = 2.64!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 0.00!
        Me.txtCompanyName.Top = 2.86!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 2.50!
        Me.txtAddress.Top = 2.86!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.txtCompanyLine2.Name = "txtCompanyLine2"
        Me.txtCompanyLine2.Left = 5.00!
        Me.txtCompanyLine2.Top = 2.86!
        Me.txtCompanyLine2.Width = 2.40!
        Me.txtCompanyLine2.Height = 0.2!
        Me.txtTaxId.Name = "txtTaxId"
        Me.txtTaxId.Left = 0.00!
        Me.txtTaxId.Top = 3.08!
        Me.txtTaxId.Width = 2.40!
        Me.txtTaxId.Height = 0.2!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 2.50!
        Me.txtCustomerName.Top = 3.08!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.2!
        Me.txtCustomerNameCopy.Name = "txtCustomerNameCopy"
        Me.txtCustomerNameCopy.Left = 5.00!
        Me.txtCustomerNameCopy.Top = 3.08!
        Me.txtCustomerNameCopy.Width = 2.40!
        Me.txtCustomerNameCopy.Height = 0.2!
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Left = 0.00!
        Me.txtNote.Top = 3.30!
        Me.txtNote.Width = 2.40!
        Me.txtNote.Height = 0.2!
        Me.txtCustomerBranch.Name = "txtCustomerBranch"
        Me.txtCustomerBranch.Left = 2.50!
        Me.txtCustomerBranch.Top = 3.30!
        Me.txtCustomerBranch.Width = 2.40!
        Me.txtCustomerBranch.Height = 0.2!
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Left = 5.00!
        Me.txtAddress1.Top = 3.30!
        Me.txtAddress1.Width = 2.40!
        Me.txtAddress1.Height = 0.2!
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Left = 0.00!
        Me.txtAddress2.Top = 3.52!
        Me.txtAddress2.Width = 2.40!
        Me.txtAddress2.Height = 0.2!
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Left = 2.50!
        Me.txtAddress3.Top = 3.52!
        Me.txtAddress3.Width = 2.40!
        Me.txtAddress3.Height = 0.2!
        Me.txtAddress4.Name = "txtAddress4"
        Me.txtAddress4.Left = 5.00!
        Me.txtAddress4.Top = 3.52!
        Me.txtAddress4.Width = 2.40!
        Me.txtAddress4.Height = 0.2!
        Me.txtCustomerTaxId.Name = "txtCustomerTaxId"
        Me.txtCustomerTaxId.Left = 0.00!
        Me.txtCustomerTaxId.Top = 3.74!
        Me.txtCustomerTaxId.Width = 2.40!
        Me.txtCustomerTaxId.Height = 0.2!
        Me.txtCustomerPhone.Name = "txtCustomerPhone"
        Me.txtCustomerPhone.Left = 2.50!
        Me.txtCustomerPhone.Top = 3.74!
        Me.txtCustomerPhone.Width = 2.40!
        Me.txtCustomerPhone.Height = 0.2!
        Me.txtDocDate.Name = "txtDocDate"
        Me.txtDocDate.Left = 5.00!
        Me.txtDocDate.Top = 3.74!
        Me.txtDocDate.Width = 2.40!
        Me.txtDocDate.Height = 0.2!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 0.00!
        Me.txtDueDate.Top = 3.96!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.2!
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Left = 2.50!
        Me.txtRemark.Top = 3.96!
        Me.txtRemark.Width = 2.40!
        Me.txtRemark.Height = 0.2!
        Me.lblDocDate.Name = "lblDocDate"
        Me.lblDocDate.Left = 5.00!
        Me.lblDocDate.Top = 3.96!
        Me.lblDocDate.Width = 2.40!
        Me.lblDocDate.Height = 0.2!
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Left = 0.00!
        Me.lblDueDate.Top = 4.18!
        Me.lblDueDate.Width = 2.40!
        Me.lblDueDate.Height = 0.2!
        '
        'ReportDetail
        '
        Me.ReportDetail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCounter, Me.txtDescription, Me.txtQuantity, Me.txtCode, Me.txtPrice, Me.txtDiscount, Me.txtAmount})
        Me.ReportDetail.Height = 0.66!
        Me.ReportDetail.Name = "ReportDetail"
        Me.txtCounter.Name = "txtCounter"
        Me.txtCounter.Left = 0.00!
        Me.txtCounter.Top = 0.00!
        Me.txtCounter.Width = 2.40!
        Me.txtCounter.Height = 0.2!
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
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Left = 0.00!
        Me.txtCode.Top = 0.22!
        Me.txtCode.Width = 2.40!
        Me.txtCode.Height = 0.2!
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Left = 2.50!
        Me.txtPrice.Top = 0.22!
        Me.txtPrice.Width = 2.40!
        Me.txtPrice.Height = 0.2!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 5.00!
        Me.txtDiscount.Top = 0.22!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 0.00!
        Me.txtAmount.Top = 0.44!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        '
        'ReportPageFooter
        '
        Me.ReportPageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me._discountTextBox, Me._grandTotalTextBox, Me.txtInvoiceId, Me.txtTotalAmount, Me.txtBalance, Me.txtAdvance, Me.txtDeposit, Me.txtAmountPaid, Me.txtAmountInWords, Me.txtFooterNote, Me.txtRemarks, Me.lblDiscount, Me.lblCompanyName, Me.lblReceiptNo})
        Me.ReportPageFooter.Height = 1.10!
        Me.ReportPageFooter.Name = "ReportPageFooter"
        Me._discountTextBox.Name = "_discountTextBox"
        Me._discountTextBox.Left = 0.00!
        Me._discountTextBox.Top = 0.00!
        Me._discountTextBox.Width = 2.40!
        Me._discountTextBox.Height = 0.2!
        Me._grandTotalTextBox.Name = "_grandTotalTextBox"
        Me._grandTotalTextBox.Left = 2.50!
        Me._grandTotalTextBox.Top = 0.00!
        Me._grandTotalTextBox.Width = 2.40!
        Me._grandTotalTextBox.Height = 0.2!
        Me.txtInvoiceId.Name = "txtInvoiceId"
        Me.txtInvoiceId.Left = 5.00!
        Me.txtInvoiceId.Top = 0.00!
        Me.txtInvoiceId.Width = 2.40!
        Me.txtInvoiceId.Height = 0.2!
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Left = 0.00!
        Me.txtTotalAmount.Top = 0.22!
        Me.txtTotalAmount.Width = 2.40!
        Me.txtTotalAmount.Height = 0.2!
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Left = 2.50!
        Me.txtBalance.Top = 0.22!
        Me.txtBalance.Width = 2.40!
        Me.txtBalance.Height = 0.2!
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.Left = 5.00!
        Me.txtAdvance.Top = 0.22!
        Me.txtAdvance.Width = 2.40!
        Me.txtAdvance.Height = 0.2!
        Me.txtDeposit.Name = "txtDeposit"
        Me.txtDeposit.Left = 0.00!
        Me.txtDeposit.Top = 0.44!
        Me.txtDeposit.Width = 2.40!
        Me.txtDeposit.Height = 0.2!
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.Left = 2.50!
        Me.txtAmountPaid.Top = 0.44!
        Me.txtAmountPaid.Width = 2.40!
        Me.txtAmountPaid.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 5.00!
        Me.txtAmountInWords.Top = 0.44!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtFooterNote.Name = "txtFooterNote"
        Me.txtFooterNote.Left = 0.00!
        Me.txtFooterNote.Top = 0.66!
        Me.txtFooterNote.Width = 2.40!
        Me.txtFooterNote.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 2.50!
        Me.txtRemarks.Top = 0.66!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Left = 5.00!
        Me.lblDiscount.Top = 0.66!
        Me.lblDiscount.Width = 2.40!
        Me.lblDiscount.Height = 0.2!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Left = 0.00!
        Me.lblCompanyName.Top = 0.88!
        Me.lblCompanyName.Width = 2.40!
        Me.lblCompanyName.Height = 0.2!
        Me.lblReceiptNo.Name = "lblReceiptNo"
        Me.lblReceiptNo.Left = 2.50!
        Me.lblReceiptNo.Top = 0.88!
        Me.lblReceiptNo.Width = 2.40!
        Me.lblReceiptNo.Height = 0.2!
        Me.Sections.Add(Me.ReportPageHeader)
        Me.Sections.Add(Me.ReportDetail)
        Me.Sections.Add(Me.ReportPageFooter)
    End Sub
End Class
