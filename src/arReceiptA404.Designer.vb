Partial Public Class arReceiptA404
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents ReceiptTextBox012 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptPicture01 As DataDynamics.ActiveReports.Picture
    Private WithEvents ReceiptTextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox052 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox062 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox082 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox092 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptShape01 As DataDynamics.ActiveReports.Shape
    Private WithEvents ReceiptLabel012 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel02 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel032 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel04 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel05 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptShape02 As DataDynamics.ActiveReports.Shape
    Private WithEvents ReceiptLabel06 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel072 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel08 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel09 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel102 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel112 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel12 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel132 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel142 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel152 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel162 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel172 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel18 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel19 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel20 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel212 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel222 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel232 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel242 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptCrossSectionBox01 As DataDynamics.ActiveReports.CrossSectionBox
    Private WithEvents ReceiptLabel25 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine01 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptTextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox21 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel26 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel27 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox22 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox23 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel28 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox24 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel29 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel30 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox25 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptTextBox26 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine02 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel31 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel32 As DataDynamics.ActiveReports.Label

    Friend WithEvents CompanyLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents Field1 As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents Field2 As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents Field3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field30 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field31 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field32 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field33 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field34 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Field9 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TitleLabel As DataDynamics.ActiveReports.Label
    Friend WithEvents TxtDateData As DataDynamics.ActiveReports.TextBox
    Friend WithEvents bcReceiptNumber As DataDynamics.ActiveReports.Barcode
    Friend WithEvents lblDueDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeader1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeader2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblIssueDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNote As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaidDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRefNum As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picSignature As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtAR_PAYMENT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBottomNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCUS_NAME As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCashier As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCopyNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCurrentDue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDateNow As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeliveryAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtINV_CREDIT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtINV_DISCOUNT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtINV_NUMBER As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtINV_PaidDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtINV_REF_NUM As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtINV_TOTAL As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtIssueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItemCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItemDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNOTE As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentTotal_SUM As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtREP_EMAIL As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptCopyFor1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptCopyFor2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptCopyFor3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptCopyFor4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptTitle2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSVC_DETAIL_DESC_ARD As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSubtitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTO As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTitle As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.CompanyLabel = New DataDynamics.ActiveReports.Label()
        Me.Field1 = New DataDynamics.ActiveReports.TextBox()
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
        Me.Field2 = New DataDynamics.ActiveReports.TextBox()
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
        Me.Field3 = New DataDynamics.ActiveReports.TextBox()
        Me.Field30 = New DataDynamics.ActiveReports.TextBox()
        Me.Field31 = New DataDynamics.ActiveReports.TextBox()
        Me.Field32 = New DataDynamics.ActiveReports.TextBox()
        Me.Field33 = New DataDynamics.ActiveReports.TextBox()
        Me.Field34 = New DataDynamics.ActiveReports.TextBox()
        Me.Field4 = New DataDynamics.ActiveReports.TextBox()
        Me.Field5 = New DataDynamics.ActiveReports.TextBox()
        Me.Field6 = New DataDynamics.ActiveReports.TextBox()
        Me.Field7 = New DataDynamics.ActiveReports.TextBox()
        Me.Field8 = New DataDynamics.ActiveReports.TextBox()
        Me.Field9 = New DataDynamics.ActiveReports.TextBox()
        Me.TitleLabel = New DataDynamics.ActiveReports.Label()
        Me.bcReceiptNumber = New DataDynamics.ActiveReports.Barcode()
        Me.lblDueDate = New DataDynamics.ActiveReports.Label()
        Me.lblIssueDate = New DataDynamics.ActiveReports.Label()
        Me.lblNote = New DataDynamics.ActiveReports.Label()
        Me.txtCashier = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtContent = New DataDynamics.ActiveReports.TextBox()
        Me.txtCopyNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeliveryAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtIssueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtSubtitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtItemCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtItemDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDateData = New DataDynamics.ActiveReports.TextBox()
        Me.lblHeader1 = New DataDynamics.ActiveReports.Label()
        Me.lblHeader2 = New DataDynamics.ActiveReports.Label()
        Me.lblPaidDate = New DataDynamics.ActiveReports.Label()
        Me.lblRefNum = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.picSignature = New DataDynamics.ActiveReports.Picture()
        Me.txtAR_PAYMENT = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtBottomNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtCUS_NAME = New DataDynamics.ActiveReports.TextBox()
        Me.txtCurrentDue = New DataDynamics.ActiveReports.TextBox()
        Me.txtDateNow = New DataDynamics.ActiveReports.TextBox()
        Me.txtINV_CREDIT = New DataDynamics.ActiveReports.TextBox()
        Me.txtINV_DISCOUNT = New DataDynamics.ActiveReports.TextBox()
        Me.txtINV_NUMBER = New DataDynamics.ActiveReports.TextBox()
        Me.txtINV_PaidDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtINV_REF_NUM = New DataDynamics.ActiveReports.TextBox()
        Me.txtINV_TOTAL = New DataDynamics.ActiveReports.TextBox()
        Me.txtNOTE = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentTotal_SUM = New DataDynamics.ActiveReports.TextBox()
        Me.txtREP_EMAIL = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptCopyFor1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptCopyFor2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptCopyFor3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptCopyFor4 = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptTitle2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtSVC_DETAIL_DESC_ARD = New DataDynamics.ActiveReports.TextBox()
        Me.txtTO = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAddress, Me.CompanyLabel, Me.Field1, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Field15, Me.Field16, Me.Field17, Me.Field18, Me.Field19, Me.Field2, Me.Field20, Me.Field21, Me.Field22, Me.Field23, Me.Field24, Me.Field25, Me.Field26, Me.Field27, Me.Field28, Me.Field29, Me.Field3, Me.Field30, Me.Field31, Me.Field32, Me.Field33, Me.Field34, Me.Field4, Me.Field5, Me.Field6, Me.Field7, Me.Field8, Me.Field9, Me.TitleLabel, Me.bcReceiptNumber, Me.lblDueDate, Me.lblIssueDate, Me.lblNote, Me.txtCashier, Me.txtCompanyName, Me.txtContact, Me.txtContent, Me.txtCopyNote, Me.txtCustomerAddress, Me.txtCustomerCode, Me.txtCustomerName, Me.txtDeliveryAddress, Me.txtDueDate, Me.txtIssueDate, Me.txtPhone, Me.txtReceiptNumber, Me.txtSubtitle, Me.txtTaxCode, Me.txtTitle})
        Me.PageHeader1.Height = 4.23!
        Me.PageHeader1.Name = "PageHeader1"
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 0.00!
        Me.txtAddress.Top = 0.00!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.CompanyLabel.Name = "CompanyLabel"
        Me.CompanyLabel.Left = 2.50!
        Me.CompanyLabel.Top = 0.00!
        Me.CompanyLabel.Width = 2.40!
        Me.CompanyLabel.Height = 0.2!
        Me.Field1.Name = "Field1"
        Me.Field1.Left = 5.00!
        Me.Field1.Top = 0.00!
        Me.Field1.Width = 2.40!
        Me.Field1.Height = 0.2!
        Me.Field10.Name = "Field10"
        Me.Field10.Left = 0.00!
        Me.Field10.Top = 0.22!
        Me.Field10.Width = 2.40!
        Me.Field10.Height = 0.2!
        Me.Field11.Name = "Field11"
        Me.Field11.Left = 2.50!
        Me.Field11.Top = 0.22!
        Me.Field11.Width = 2.40!
        Me.Field11.Height = 0.2!
        Me.Field12.Name = "Field12"
        Me.Field12.Left = 5.00!
        Me.Field12.Top = 0.22!
        Me.Field12.Width = 2.40!
        Me.Field12.Height = 0.2!
        Me.Field13.Name = "Field13"
        Me.Field13.Left = 0.00!
        Me.Field13.Top = 0.44!
        Me.Field13.Width = 2.40!
        Me.Field13.Height = 0.2!
        Me.Field14.Name = "Field14"
        Me.Field14.Left = 2.50!
        Me.Field14.Top = 0.44!
        Me.Field14.Width = 2.40!
        Me.Field14.Height = 0.2!
        Me.Field15.Name = "Field15"
        Me.Field15.Left = 5.00!
        Me.Field15.Top = 0.44!
        Me.Field15.Width = 2.40!
        Me.Field15.Height = 0.2!
        Me.Field16.Name = "Field16"
        Me.Field16.Left = 0.00!
        Me.Field16.Top = 0.66!
        Me.Field16.Width = 2.40!
        Me.Field16.Height = 0.2!
        Me.Field17.Name = "Field17"
        Me.Field17.Left = 2.50!
        Me.Field17.Top = 0.66!
        Me.Field17.Width = 2.40!
        Me.Field17.Height = 0.2!
        Me.Field18.Name = "Field18"
        Me.Field18.Left = 5.00!
        Me.Field18.Top = 0.66!
        Me.Field18.Width = 2.40!
        Me.Field18.Height = 0.2!
        Me.Field19.Name = "Field19"
        Me.Field19.Left = 0.00!
        Me.Field19.Top = 0.88!
        Me.Field19.Width = 2.40!
        Me.Field19.Height = 0.2!
        Me.Field2.Name = "Field2"
        Me.Field2.Left = 2.50!
        Me.Field2.Top = 0.88!
        Me.Field2.Width = 2.40!
        Me.Field2.Height = 0.2!
        Me.Field20.Name = "Field20"
        Me.Field20.Left = 5.00!
        Me.Field20.Top = 0.88!
        Me.Field20.Width = 2.40!
        Me.Field20.Height = 0.2!
        Me.Field21.Name = "Field21"
        Me.Field21.Left = 0.00!
        Me.Field21.Top = 1.10!
        Me.Field21.Width = 2.40!
        Me.Field21.Height = 0.2!
        Me.Field22.Name = "Field22"
        Me.Field22.Left = 2.50!
        Me.Field22.Top = 1.10!
        Me.Field22.Width = 2.40!
        Me.Field22.Height = 0.2!
        Me.Field23.Name = "Field23"
        Me.Field23.Left = 5.00!
        Me.Field23.Top = 1.10!
        Me.Field23.Width = 2.40!
        Me.Field23.Height = 0.2!
        Me.Field24.Name = "Field24"
        Me.Field24.Left = 0.00!
        Me.Field24.Top = 1.32!
        Me.Field24.Width = 2.40!
        Me.Field24.Height = 0.2!
        Me.Field25.Name = "Field25"
        Me.Field25.Left = 2.50!
        Me.Field25.Top = 1.32!
        Me.Field25.Width = 2.40!
        Me.Field25.Height = 0.2!
        Me.Field26.Name = "Field26"
        Me.Field26.Left = 5.00!
        Me.Field26.Top = 1.32!
        Me.Field26.Width = 2.40!
        Me.Field26.Height = 0.2!
        Me.Field27.Name = "Field27"
        Me.Field27.Left = 0.00!
        Me.Field27.Top = 1.54!
        Me.Field27.Width = 2.40!
        Me.Field27.Height = 0.2!
        Me.Field28.Name = "Field28"
        Me.Field28.Left = 2.50!
        Me.Field28.Top = 1.54!
        Me.Field28.Width = 2.40!
        Me.Field28.Height = 0.2!
        Me.Field29.Name = "Field29"
        Me.Field29.Left = 5.00!
        Me.Field29.Top = 1.54!
        Me.Field29.Width = 2.40!
        Me.Field29.Height = 0.2!
        Me.Field3.Name = "Field3"
        Me.Field3.Left = 0.00!
        Me.Field3.Top = 1.76!
        Me.Field3.Width = 2.40!
        Me.Field3.Height = 0.2!
        Me.Field30.Name = "Field30"
        Me.Field30.Left = 2.50!
        Me.Field30.Top = 1.76!
        Me.Field30.Width = 2.40!
        Me.Field30.Height = 0.2!
        Me.Field31.Name = "Field31"
        Me.Field31.Left = 5.00!
        Me.Field31.Top = 1.76!
        Me.Field31.Width = 2.40!
        Me.Field31.Height = 0.2!
        Me.Field32.Name = "Field32"
        Me.Field32.Left = 0.00!
        Me.Field32.Top = 1.98!
        Me.Field32.Width = 2.40!
        Me.Field32.Height = 0.2!
        Me.Field33.Name = "Field33"
        Me.Field33.Left = 2.50!
        Me.Field33.Top = 1.98!
        Me.Field33.Width = 2.40!
        Me.Field33.Height = 0.2!
        Me.Field34.Name = "Field34"
        Me.Field34.Left = 5.00!
        Me.Field34.Top = 1.98!
        Me.Field34.Width = 2.40!
        Me.Field34.Height = 0.2!
        Me.Field4.Name = "Field4"
        Me.Field4.Left = 0.00!
        Me.Field4.Top = 2.20!
        Me.Field4.Width = 2.40!
        Me.Field4.Height = 0.2!
        Me.Field5.Name = "Field5"
        Me.Field5.Left = 2.50!
        Me.Field5.Top = 2.20!
        Me.Field5.Width = 2.40!
        Me.Field5.Height = 0.2!
        Me.Field6.Name = "Field6"
        Me.Field6.Left = 5.00!
        Me.Field6.Top = 2.20!
        Me.Field6.Width = 2.40!
        Me.Field6.Height = 0.2!
        Me.Field7.Name = "Field7"
        Me.Field7.Left = 0.00!
        Me.Field7.Top = 2.42!
        Me.Field7.Width = 2.40!
        Me.Field7.Height = 0.2!
        Me.Field8.Name = "Field8"
        Me.Field8.Left = 2.50!
        Me.Field8.Top = 2.42!
        Me.Field8.Width = 2.40!
        Me.Field8.Height = 0.2!
        Me.Field9.Name = "Field9"
        Me.Field9.Left = 5.00!
        Me.Field9.Top = 2.42!
        Me.Field9.Width = 2.40!
        Me.Field9.Height = 0.2!
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Left = 0.00!
        Me.TitleLabel.Top = 2.64!
        Me.TitleLabel.Width = 2.40!
        Me.TitleLabel.Height = 0.2!
        Me.bcReceiptNumber.Name = "bcReceiptNumber"
        Me.bcReceiptNumber.Left = 2.50!
        Me.bcReceiptNumber.Top = 2.64!
        Me.bcReceiptNumber.Width = 2.40!
        Me.bcReceiptNumber.Height = 0.2!
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Left = 5.00!
        Me.lblDueDate.Top = 2.64!
        Me.lblDueDate.Width = 2.40!
        Me.lblDueDate.Height = 0.2!
        Me.lblIssueDate.Name = "lblIssueDate"
        Me.lblIssueDate.Left = 0.00!
        Me.lblIssueDate.Top = 2.86!
        Me.lblIssueDate.Width = 2.40!
        Me.lblIssueDate.Height = 0.2!
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Left = 2.50!
        Me.lblNote.Top = 2.86!
        Me.lblNote.Width = 2.40!
        Me.lblNote.Height = 0.2!
        Me.txtCashier.Name = "txtCashier"
        Me.txtCashier.Left = 5.00!
        Me.txtCashier.Top = 2.86!
        Me.txtCashier.Width = 2.40!
        Me.txtCashier.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 0.00!
        Me.txtCompanyName.Top = 3.08!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Left = 2.50!
        Me.txtContact.Top = 3.08!
        Me.txtContact.Width = 2.40!
        Me.txtContact.Height = 0.2!
        Me.txtContent.Name = "txtContent"
        Me.txtContent.Left = 5.00!
        Me.txtContent.Top = 3.08!
        Me.txtContent.Width = 2.40!
        Me.txtContent.Height = 0.2!
        Me.txtCopyNote.Name = "txtCopyNote"
        Me.txtCopyNote.Left = 0.00!
        Me.txtCopyNote.Top = 3.30!
        Me.txtCopyNote.Width = 2.40!
        Me.txtCopyNote.Height = 0.2!
        Me.txtCustomerAddress.Name = "txtCustomerAddress"
        Me.txtCustomerAddress.Left = 2.50!
        Me.txtCustomerAddress.Top = 3.30!
        Me.txtCustomerAddress.Width = 2.40!
        Me.txtCustomerAddress.Height = 0.2!
        Me.txtCustomerCode.Name = "txtCustomerCode"
        Me.txtCustomerCode.Left = 5.00!
        Me.txtCustomerCode.Top = 3.30!
        Me.txtCustomerCode.Width = 2.40!
        Me.txtCustomerCode.Height = 0.2!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 0.00!
        Me.txtCustomerName.Top = 3.52!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.2!
        Me.txtDeliveryAddress.Name = "txtDeliveryAddress"
        Me.txtDeliveryAddress.Left = 2.50!
        Me.txtDeliveryAddress.Top = 3.52!
        Me.txtDeliveryAddress.Width = 2.40!
        Me.txtDeliveryAddress.Height = 0.2!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 5.00!
        Me.txtDueDate.Top = 3.52!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.2!
        Me.txtIssueDate.Name = "txtIssueDate"
        Me.txtIssueDate.Left = 0.00!
        Me.txtIssueDate.Top = 3.74!
        Me.txtIssueDate.Width = 2.40!
        Me.txtIssueDate.Height = 0.2!
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Left = 2.50!
        Me.txtPhone.Top = 3.74!
        Me.txtPhone.Width = 2.40!
        Me.txtPhone.Height = 0.2!
        Me.txtReceiptNumber.Name = "txtReceiptNumber"
        Me.txtReceiptNumber.Left = 5.00!
        Me.txtReceiptNumber.Top = 3.74!
        Me.txtReceiptNumber.Width = 2.40!
        Me.txtReceiptNumber.Height = 0.2!
        Me.txtSubtitle.Name = "txtSubtitle"
        Me.txtSubtitle.Left = 0.00!
        Me.txtSubtitle.Top = 3.96!
        Me.txtSubtitle.Width = 2.40!
        Me.txtSubtitle.Height = 0.2!
        Me.txtTaxCode.Name = "txtTaxCode"
        Me.txtTaxCode.Left = 2.50!
        Me.txtTaxCode.Top = 3.96!
        Me.txtTaxCode.Width = 2.40!
        Me.txtTaxCode.Height = 0.2!
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Left = 5.00!
        Me.txtTitle.Top = 3.96!
        Me.txtTitle.Width = 2.40!
        Me.txtTitle.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUnit, Me.txtPrice, Me.txtAmount, Me.txtItemCode, Me.txtItemDescription, Me.txtLineNo, Me.txtQuantity, Me.txtTax})
        Me.Detail1.Height = 0.71!
        Me.Detail1.Name = "Detail1"
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 0.00!
        Me.txtUnit.Top = 0.00!
        Me.txtUnit.Width = 2.40!
        Me.txtUnit.Height = 0.2!
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Left = 2.50!
        Me.txtPrice.Top = 0.00!
        Me.txtPrice.Width = 2.40!
        Me.txtPrice.Height = 0.2!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 5.00!
        Me.txtAmount.Top = 0.00!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Left = 0.00!
        Me.txtItemCode.Top = 0.22!
        Me.txtItemCode.Width = 2.40!
        Me.txtItemCode.Height = 0.2!
        Me.txtItemDescription.Name = "txtItemDescription"
        Me.txtItemDescription.Left = 2.50!
        Me.txtItemDescription.Top = 0.22!
        Me.txtItemDescription.Width = 2.40!
        Me.txtItemDescription.Height = 0.2!
        Me.txtLineNo.Name = "txtLineNo"
        Me.txtLineNo.Left = 5.00!
        Me.txtLineNo.Top = 0.22!
        Me.txtLineNo.Width = 2.40!
        Me.txtLineNo.Height = 0.2!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 0.00!
        Me.txtQuantity.Top = 0.44!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.2!
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Left = 2.50!
        Me.txtTax.Top = 0.44!
        Me.txtTax.Width = 2.40!
        Me.txtTax.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TxtDateData, Me.lblHeader1, Me.lblHeader2, Me.lblPaidDate, Me.lblRefNum, Me.picLogo, Me.picSignature, Me.txtAR_PAYMENT, Me.txtAmountInWords, Me.txtBottomNote, Me.txtCUS_NAME, Me.txtCurrentDue, Me.txtDateNow, Me.txtINV_CREDIT, Me.txtINV_DISCOUNT, Me.txtINV_NUMBER, Me.txtINV_PaidDate, Me.txtINV_REF_NUM, Me.txtINV_TOTAL, Me.txtNOTE, Me.txtPaymentTotal_SUM, Me.txtREP_EMAIL, Me.txtReceiptCopyFor1, Me.txtReceiptCopyFor2, Me.txtReceiptCopyFor3, Me.txtReceiptCopyFor4, Me.txtReceiptTitle, Me.txtReceiptTitle2, Me.txtSVC_DETAIL_DESC_ARD, Me.txtTO})
        Me.PageFooter1.Height = 2.25!
        Me.PageFooter1.Name = "PageFooter1"
        Me.TxtDateData.Name = "TxtDateData"
        Me.TxtDateData.Left = 0.00!
        Me.TxtDateData.Top = 0.00!
        Me.TxtDateData.Width = 2.40!
        Me.TxtDateData.Height = 0.2!
        Me.lblHeader1.Name = "lblHeader1"
        Me.lblHeader1.Left = 2.50!
        Me.lblHeader1.Top = 0.00!
        Me.lblHeader1.Width = 2.40!
        Me.lblHeader1.Height = 0.2!
        Me.lblHeader2.Name = "lblHeader2"
        Me.lblHeader2.Left = 5.00!
        Me.lblHeader2.Top = 0.00!
        Me.lblHeader2.Width = 2.40!
        Me.lblHeader2.Height = 0.2!
        Me.lblPaidDate.Name = "lblPaidDate"
        Me.lblPaidDate.Left = 0.00!
        Me.lblPaidDate.Top = 0.22!
        Me.lblPaidDate.Width = 2.40!
        Me.lblPaidDate.Height = 0.2!
        Me.lblRefNum.Name = "lblRefNum"
        Me.lblRefNum.Left = 2.50!
        Me.lblRefNum.Top = 0.22!
        Me.lblRefNum.Width = 2.40!
        Me.lblRefNum.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 5.00!
        Me.picLogo.Top = 0.22!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.picSignature.Name = "picSignature"
        Me.picSignature.Left = 0.00!
        Me.picSignature.Top = 0.44!
        Me.picSignature.Width = 2.40!
        Me.picSignature.Height = 0.2!
        Me.txtAR_PAYMENT.Name = "txtAR_PAYMENT"
        Me.txtAR_PAYMENT.Left = 2.50!
        Me.txtAR_PAYMENT.Top = 0.44!
        Me.txtAR_PAYMENT.Width = 2.40!
        Me.txtAR_PAYMENT.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 5.00!
        Me.txtAmountInWords.Top = 0.44!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtBottomNote.Name = "txtBottomNote"
        Me.txtBottomNote.Left = 0.00!
        Me.txtBottomNote.Top = 0.66!
        Me.txtBottomNote.Width = 2.40!
        Me.txtBottomNote.Height = 0.2!
        Me.txtCUS_NAME.Name = "txtCUS_NAME"
        Me.txtCUS_NAME.Left = 2.50!
        Me.txtCUS_NAME.Top = 0.66!
        Me.txtCUS_NAME.Width = 2.40!
        Me.txtCUS_NAME.Height = 0.2!
        Me.txtCurrentDue.Name = "txtCurrentDue"
        Me.txtCurrentDue.Left = 5.00!
        Me.txtCurrentDue.Top = 0.66!
        Me.txtCurrentDue.Width = 2.40!
        Me.txtCurrentDue.Height = 0.2!
        Me.txtDateNow.Name = "txtDateNow"
        Me.txtDateNow.Left = 0.00!
        Me.txtDateNow.Top = 0.88!
        Me.txtDateNow.Width = 2.40!
        Me.txtDateNow.Height = 0.2!
        Me.txtINV_CREDIT.Name = "txtINV_CREDIT"
        Me.txtINV_CREDIT.Left = 2.50!
        Me.txtINV_CREDIT.Top = 0.88!
        Me.txtINV_CREDIT.Width = 2.40!
        Me.txtINV_CREDIT.Height = 0.2!
        Me.txtINV_DISCOUNT.Name = "txtINV_DISCOUNT"
        Me.txtINV_DISCOUNT.Left = 5.00!
        Me.txtINV_DISCOUNT.Top = 0.88!
        Me.txtINV_DISCOUNT.Width = 2.40!
        Me.txtINV_DISCOUNT.Height = 0.2!
        Me.txtINV_NUMBER.Name = "txtINV_NUMBER"
        Me.txtINV_NUMBER.Left = 0.00!
        Me.txtINV_NUMBER.Top = 1.10!
        Me.txtINV_NUMBER.Width = 2.40!
        Me.txtINV_NUMBER.Height = 0.2!
        Me.txtINV_PaidDate.Name = "txtINV_PaidDate"
        Me.txtINV_PaidDate.Left = 2.50!
        Me.txtINV_PaidDate.Top = 1.10!
        Me.txtINV_PaidDate.Width = 2.40!
        Me.txtINV_PaidDate.Height = 0.2!
        Me.txtINV_REF_NUM.Name = "txtINV_REF_NUM"
        Me.txtINV_REF_NUM.Left = 5.00!
        Me.txtINV_REF_NUM.Top = 1.10!
        Me.txtINV_REF_NUM.Width = 2.40!
        Me.txtINV_REF_NUM.Height = 0.2!
        Me.txtINV_TOTAL.Name = "txtINV_TOTAL"
        Me.txtINV_TOTAL.Left = 0.00!
        Me.txtINV_TOTAL.Top = 1.32!
        Me.txtINV_TOTAL.Width = 2.40!
        Me.txtINV_TOTAL.Height = 0.2!
        Me.txtNOTE.Name = "txtNOTE"
        Me.txtNOTE.Left = 2.50!
        Me.txtNOTE.Top = 1.32!
        Me.txtNOTE.Width = 2.40!
        Me.txtNOTE.Height = 0.2!
        Me.txtPaymentTotal_SUM.Name = "txtPaymentTotal_SUM"
        Me.txtPaymentTotal_SUM.Left = 5.00!
        Me.txtPaymentTotal_SUM.Top = 1.32!
        Me.txtPaymentTotal_SUM.Width = 2.40!
        Me.txtPaymentTotal_SUM.Height = 0.2!
        Me.txtREP_EMAIL.Name = "txtREP_EMAIL"
        Me.txtREP_EMAIL.Left = 0.00!
        Me.txtREP_EMAIL.Top = 1.54!
        Me.txtREP_EMAIL.Width = 2.40!
        Me.txtREP_EMAIL.Height = 0.2!
        Me.txtReceiptCopyFor1.Name = "txtReceiptCopyFor1"
        Me.txtReceiptCopyFor1.Left = 2.50!
        Me.txtReceiptCopyFor1.Top = 1.54!
        Me.txtReceiptCopyFor1.Width = 2.40!
        Me.txtReceiptCopyFor1.Height = 0.2!
        Me.txtReceiptCopyFor2.Name = "txtReceiptCopyFor2"
        Me.txtReceiptCopyFor2.Left = 5.00!
        Me.txtReceiptCopyFor2.Top = 1.54!
        Me.txtReceiptCopyFor2.Width = 2.40!
        Me.txtReceiptCopyFor2.Height = 0.2!
        Me.txtReceiptCopyFor3.Name = "txtReceiptCopyFor3"
        Me.txtReceiptCopyFor3.Left = 0.00!
        Me.txtReceiptCopyFor3.Top = 1.76!
        Me.txtReceiptCopyFor3.Width = 2.40!
        Me.txtReceiptCopyFor3.Height = 0.2!
        Me.txtReceiptCopyFor4.Name = "txtReceiptCopyFor4"
        Me.txtReceiptCopyFor4.Left = 2.50!
        Me.txtReceiptCopyFor4.Top = 1.76!
        Me.txtReceiptCopyFor4.Width = 2.40!
        Me.txtReceiptCopyFor4.Height = 0.2!
        Me.txtReceiptTitle.Name = "txtReceiptTitle"
        Me.txtReceiptTitle.Left = 5.00!
        Me.txtReceiptTitle.Top = 1.76!
        Me.txtReceiptTitle.Width = 2.40!
        Me.txtReceiptTitle.Height = 0.2!
        Me.txtReceiptTitle2.Name = "txtReceiptTitle2"
        Me.txtReceiptTitle2.Left = 0.00!
        Me.txtReceiptTitle2.Top = 1.98!
        Me.txtReceiptTitle2.Width = 2.40!
        Me.txtReceiptTitle2.Height = 0.2!
        Me.txtSVC_DETAIL_DESC_ARD.Name = "txtSVC_DETAIL_DESC_ARD"
        Me.txtSVC_DETAIL_DESC_ARD.Left = 2.50!
        Me.txtSVC_DETAIL_DESC_ARD.Top = 1.98!
        Me.txtSVC_DETAIL_DESC_ARD.Width = 2.40!
        Me.txtSVC_DETAIL_DESC_ARD.Height = 0.2!
        Me.txtTO.Name = "txtTO"
        Me.txtTO.Left = 5.00!
        Me.txtTO.Top = 1.98!
        Me.txtTO.Width = 2.40!
        Me.txtTO.Height = 0.2!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
