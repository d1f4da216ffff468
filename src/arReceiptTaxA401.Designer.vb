Partial Public Class arReceiptTaxA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    Friend WithEvents lblTitleSub As DataDynamics.ActiveReports.Label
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
    Friend WithEvents txtRowNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItemName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerName As DataDynamics.ActiveReports.Label
    Friend WithEvents txtInvoiceNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrossAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOtherTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFooterNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTaxRate As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picSecondLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblCaption As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLegend As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDocumentType As DataDynamics.ActiveReports.Label
    Friend WithEvents Shape71 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Shape73 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Shape136 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Shape137 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Shape138 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Shape139 As DataDynamics.ActiveReports.Shape
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCustomerCode As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyLine As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerNameCopy As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBranch As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerBranch As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDocumentDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDocumentNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDocumentDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDueDate As DataDynamics.ActiveReports.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailSection = New DataDynamics.ActiveReports.Detail()
        Me._pageFooter1 = New DataDynamics.ActiveReports.PageFooter()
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
        Me.lblCustomerName = New DataDynamics.ActiveReports.Label()
        Me._customerTaxIdTextBox = New DataDynamics.ActiveReports.TextBox()
        Me._invoiceIdTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.txtTaxId = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me._addressTextBox = New DataDynamics.ActiveReports.TextBox()
        Me._customerNameTextBox = New DataDynamics.ActiveReports.TextBox()
        Me._customerIdTextBox = New DataDynamics.ActiveReports.TextBox()
        Me._remarkTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.lblTitleSub = New DataDynamics.ActiveReports.Label()
        Me.lblTitle = New DataDynamics.ActiveReports.Label()
        Me.lblCustomerCode = New DataDynamics.ActiveReports.Label()
        Me.txtRemark = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyLine = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyTaxId = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerNameCopy = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtBranch = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerBranch = New DataDynamics.ActiveReports.TextBox()
        Me.txtDocumentDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtDocumentNo = New DataDynamics.ActiveReports.TextBox()
        Me.lblDocumentDate = New DataDynamics.ActiveReports.Label()
        Me.lblDueDate = New DataDynamics.ActiveReports.Label()
        Me.txtRowNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtItemName = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me._discountTextBox = New DataDynamics.ActiveReports.TextBox()
        Me._netTotalTextBox = New DataDynamics.ActiveReports.TextBox()
        Me._grandTotalTextBox = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtGrossAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtOtherTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooterNote = New DataDynamics.ActiveReports.TextBox()
        Me.lblTaxRate = New DataDynamics.ActiveReports.Label()
        Me.picSecondLogo = New DataDynamics.ActiveReports.Picture()
        Me.lblCaption = New DataDynamics.ActiveReports.Label()
        Me.lblLegend = New DataDynamics.ActiveReports.Label()
        Me.lblDate = New DataDynamics.ActiveReports.Label()
        Me.lblDocumentType = New DataDynamics.ActiveReports.Label()
        Me.Shape71 = New DataDynamics.ActiveReports.Shape()
        Me.Shape73 = New DataDynamics.ActiveReports.Shape()
        Me.Shape136 = New DataDynamics.ActiveReports.Shape()
        Me.Shape137 = New DataDynamics.ActiveReports.Shape()
        Me.Shape138 = New DataDynamics.ActiveReports.Shape()
        Me.Shape139 = New DataDynamics.ActiveReports.Shape()
        '
        'PageHeaderSection
        '
        Me.PageHeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.TextBox9, Me.TextBox10, Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.TextBox20, Me.TextBox21, Me.TextBox22, Me.TextBox23, Me.lblCustomerName, Me._customerTaxIdTextBox, Me._invoiceIdTextBox, Me.txtTaxId, Me.picLogo, Me._addressTextBox, Me._customerNameTextBox, Me._customerIdTextBox, Me._remarkTextBox, Me.lblTitleSub, Me.lblTitle, Me.lblCustomerCode, Me.txtRemark, Me.txtCompanyName, Me.txtAddress, Me.txtCompanyLine, Me.txtCompanyTaxId, Me.txtCustomerName, Me.txtCustomerNameCopy, Me.txtCustomerNo, Me.txtContact, Me.txtAddress1, Me.txtAddress2, Me.txtAddress3, Me.txtCustomerAddress, Me.txtBranch, Me.txtCustomerBranch, Me.txtDocumentDate, Me.txtDueDate, Me.txtDocumentNo, Me.lblDocumentDate, Me.lblDueDate})
        Me.PageHeaderSection.Height = 4.18!
        Me.PageHeaderSection.Name = "PageHeaderSection"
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
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Left = 5.00!
        Me.lblCustomerName.Top = 1.54!
        Me.lblCustomerName.Width = 2.40!
        Me.lblCustomerName.Height = 0.2!
        Me._customerTaxIdTextBox.Name = "_customerTaxIdTextBox"
        Me._customerTaxIdTextBox.Left = 0.00!
        Me._customerTaxIdTextBox.Top = 1.76!
        Me._customerTaxIdTextBox.Width = 2.40!
        Me._customerTaxIdTextBox.Height = 0.2!
        Me._invoiceIdTextBox.Name = "_invoiceIdTextBox"
        Me._invoiceIdTextBox.Left = 2.50!
        Me._invoiceIdTextBox.Top = 1.76!
        Me._invoiceIdTextBox.Width = 2.40!
        Me._invoiceIdTextBox.Height = 0.2!
        Me.txtTaxId.Name = "txtTaxId"
        Me.txtTaxId.Left = 5.00!
        Me.txtTaxId.Top = 1.76!
        Me.txtTaxId.Width = 2.40!
        Me.txtTaxId.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 1.98!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me._addressTextBox.Name = "_addressTextBox"
        Me._addressTextBox.Left = 2.50!
        Me._addressTextBox.Top = 1.98!
        Me._addressTextBox.Width = 2.40!
        Me._addressTextBox.Height = 0.2!
        Me._customerNameTextBox.Name = "_customerNameTextBox"
        Me._customerNameTextBox.Left = 5.00!
        Me._customerNameTextBox.Top = 1.98!
        Me._customerNameTextBox.Width = 2.40!
        Me._customerNameTextBox.Height = 0.2!
        Me._customerIdTextBox.Name = "_customerIdTextBox"
        Me._customerIdTextBox.Left = 0.00!
        Me._customerIdTextBox.Top = 2.20!
        Me._customerIdTextBox.Width = 2.40!
        Me._customerIdTextBox.Height = 0.2!
        Me._remarkTextBox.Name = "_remarkTextBox"
        Me._remarkTextBox.Left = 2.50!
        Me._remarkTextBox.Top = 2.20!
        Me._remarkTextBox.Width = 2.40!
        Me._remarkTextBox.Height = 0.2!
        Me.lblTitleSub.Name = "lblTitleSub"
        Me.lblTitleSub.Left = 5.00!
        Me.lblTitleSub.Top = 2.20!
        Me.lblTitleSub.Width = 2.40!
        Me.lblTitleSub.Height = 0.2!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Left = 0.00!
        Me.lblTitle.Top = 2.42!
        Me.lblTitle.Width = 2.40!
        Me.lblTitle.Height = 0.2!
        Me.lblCustomerCode.Name = "lblCustomerCode"
        Me.lblCustomerCode.Left = 2.50!
        Me.lblCustomerCode.Top = 2.42!
        Me.lblCustomerCode.Width = 2.40!
        Me.lblCustomerCode.Height = 0.2!
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Left = 5.00!
        Me.txtRemark.Top = 2.42!
        Me.txtRemark.Width = 2.40!
        Me.txtRemark.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 0.00!
        Me.txtCompanyName.Top = 2.64!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 2.50!
        Me.txtAddress.Top = 2.64!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.txtCompanyLine.Name = "txtCompanyLine"
        Me.txtCompanyLine.Left = 5.00!
        Me.txtCompanyLine.Top = 2.64!
        Me.txtCompanyLine.Width = 2.40!
        Me.txtCompanyLine.Height = 0.2!
        Me.txtCompanyTaxId.Name = "txtCompanyTaxId"
        Me.txtCompanyTaxId.Left = 0.00!
        Me.txtCompanyTaxId.Top = 2.86!
        Me.txtCompanyTaxId.Width = 2.40!
        Me.txtCompanyTaxId.Height = 0.2!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 2.50!
        Me.txtCustomerName.Top = 2.86!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.2!
        Me.txtCustomerNameCopy.Name = "txtCustomerNameCopy"
        Me.txtCustomerNameCopy.Left = 5.00!
        Me.txtCustomerNameCopy.Top = 2.86!
        Me.txtCustomerNameCopy.Width = 2.40!
        Me.txtCustomerNameCopy.Height = 0.2!
        Me.txtCustomerNo.Name = "txtCustomerNo"
        Me.txtCustomerNo.Left = 0.00!
        Me.txtCustomerNo.Top = 3.08!
        Me.txtCustomerNo.Width = 2.40!
        Me.txtCustomerNo.Height = 0.2!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Left = 2.50!
        Me.txtContact.Top = 3.08!
        Me.txtContact.Width = 2.40!
        Me.txtContact.Height = 0.2!
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Left = 5.00!
        Me.txtAddress1.Top = 3.08!
        Me.txtAddress1.Width = 2.40!
        Me.txtAddress1.Height = 0.2!
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Left = 0.00!
        Me.txtAddress2.Top = 3.30!
        Me.txtAddress2.Width = 2.40!
        Me.txtAddress2.Height = 0.2!
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Left = 2.50!
        Me.txtAddress3.Top = 3.30!
        Me.txtAddress3.Width = 2.40!
        Me.txtAddress3.Height = 0.2!
        Me.txtCustomerAddress.Name = "txtCustomerAddress"
        Me.txtCustomerAddress.Left = 5.00!
        Me.txtCustomerAddress.Top = 3.30!
        Me.txtCustomerAddress.Width = 2.40!
        Me.txtCustomerAddress.Height = 0.2!
        Me.txtBranch.Name = "txtBranch"
        Me.txtBranch.Left = 0.00!
        Me.txtBranch.Top = 3.52!
        Me.txtBranch.Width = 2.40!
        Me.txtBranch.Height = 0.2!
        Me.txtCustomerBranch.Name = "txtCustomerBranch"
        Me.txtCustomerBranch.Left = 2.50!
        Me.txtCustomerBranch.Top = 3.52!
        Me.txtCustomerBranch.Width = 2.40!
        Me.txtCustomerBranch.Height = 0.2!
        Me.txtDocumentDate.Name = "txtDocumentDate"
        Me.txtDocumentDate.Left = 5.00!
        Me.txtDocumentDate.Top = 3.52!
        Me.txtDocumentDate.Width = 2.40!
        Me.txtDocumentDate.Height = 0.2!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 0.00!
        Me.txtDueDate.Top = 3.74!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.2!
        Me.txtDocumentNo.Name = "txtDocumentNo"
        Me.txtDocumentNo.Left = 2.50!
        Me.txtDocumentNo.Top = 3.74!
        Me.txtDocumentNo.Width = 2.40!
        Me.txtDocumentNo.Height = 0.2!
        Me.lblDocumentDate.Name = "lblDocumentDate"
        Me.lblDocumentDate.Left = 5.00!
        Me.lblDocumentDate.Top = 3.74!
        Me.lblDocumentDate.Width = 2.40!
        Me.lblDocumentDate.Height = 0.2!
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Left = 0.00!
        Me.lblDueDate.Top = 3.96!
        Me.lblDueDate.Width = 2.40!
        Me.lblDueDate.Height = 0.2!
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRowNumber, Me.txtItemName, Me.txtQuantity, Me.txtPrice, Me.txtTax, Me.txtTotal, Me.txtUnit})
        Me.DetailSection.Height = 0.66!
        Me.DetailSection.Name = "DetailSection"
        Me.txtRowNumber.Name = "txtRowNumber"
        Me.txtRowNumber.Left = 0.00!
        Me.txtRowNumber.Top = 0.00!
        Me.txtRowNumber.Width = 2.40!
        Me.txtRowNumber.Height = 0.2!
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Left = 2.50!
        Me.txtItemName.Top = 0.00!
        Me.txtItemName.Width = 2.40!
        Me.txtItemName.Height = 0.2!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 5.00!
        Me.txtQuantity.Top = 0.00!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.2!
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Left = 0.00!
        Me.txtPrice.Top = 0.22!
        Me.txtPrice.Width = 2.40!
        Me.txtPrice.Height = 0.2!
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Left = 2.50!
        Me.txtTax.Top = 0.22!
        Me.txtTax.Width = 2.40!
        Me.txtTax.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 5.00!
        Me.txtTotal.Top = 0.22!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.2!
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 0.00!
        Me.txtUnit.Top = 0.44!
        Me.txtUnit.Width = 2.40!
        Me.txtUnit.Height = 0.2!
        '
        '_pageFooter1
        '
        Me._pageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me._discountTextBox, Me._netTotalTextBox, Me._grandTotalTextBox, Me.txtInvoiceNumber, Me.txtGrossAmount, Me.txtDiscount, Me.txtNetAmount, Me.txtOtherTax, Me.txtTotalInWords, Me.txtFooterNote, Me.lblTaxRate, Me.picSecondLogo, Me.lblCaption, Me.lblLegend, Me.lblDate, Me.lblDocumentType, Me.Shape71, Me.Shape73, Me.Shape136, Me.Shape137, Me.Shape138, Me.Shape139})
        Me._pageFooter1.Height = 1.76!
        Me._pageFooter1.Name = "_pageFooter1"
        Me._discountTextBox.Name = "_discountTextBox"
        Me._discountTextBox.Left = 0.00!
        Me._discountTextBox.Top = 0.00!
        Me._discountTextBox.Width = 2.40!
        Me._discountTextBox.Height = 0.2!
        Me._netTotalTextBox.Name = "_netTotalTextBox"
        Me._netTotalTextBox.Left = 2.50!
        Me._netTotalTextBox.Top = 0.00!
        Me._netTotalTextBox.Width = 2.40!
        Me._netTotalTextBox.Height = 0.2!
        Me._grandTotalTextBox.Name = "_grandTotalTextBox"
        Me._grandTotalTextBox.Left = 5.00!
        Me._grandTotalTextBox.Top = 0.00!
        Me._grandTotalTextBox.Width = 2.40!
        Me._grandTotalTextBox.Height = 0.2!
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Left = 0.00!
        Me.txtInvoiceNumber.Top = 0.22!
        Me.txtInvoiceNumber.Width = 2.40!
        Me.txtInvoiceNumber.Height = 0.2!
        Me.txtGrossAmount.Name = "txtGrossAmount"
        Me.txtGrossAmount.Left = 2.50!
        Me.txtGrossAmount.Top = 0.22!
        Me.txtGrossAmount.Width = 2.40!
        Me.txtGrossAmount.Height = 0.2!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 5.00!
        Me.txtDiscount.Top = 0.22!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 0.00!
        Me.txtNetAmount.Top = 0.44!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtOtherTax.Name = "txtOtherTax"
        Me.txtOtherTax.Left = 2.50!
        Me.txtOtherTax.Top = 0.44!
        Me.txtOtherTax.Width = 2.40!
        Me.txtOtherTax.Height = 0.2!
        Me.txtTotalInWords.Name = "txtTotalInWords"
        Me.txtTotalInWords.Left = 5.00!
        Me.txtTotalInWords.Top = 0.44!
        Me.txtTotalInWords.Width = 2.40!
        Me.txtTotalInWords.Height = 0.2!
        Me.txtFooterNote.Name = "txtFooterNote"
        Me.txtFooterNote.Left = 0.00!
        Me.txtFooterNote.Top = 0.66!
        Me.txtFooterNote.Width = 2.40!
        Me.txtFooterNote.Height = 0.2!
        Me.lblTaxRate.Name = "lblTaxRate"
        Me.lblTaxRate.Left = 2.50!
        Me.lblTaxRate.Top = 0.66!
        Me.lblTaxRate.Width = 2.40!
        Me.lblTaxRate.Height = 0.2!
        Me.picSecondLogo.Name = "picSecondLogo"
        Me.picSecondLogo.Left = 5.00!
        Me.picSecondLogo.Top = 0.66!
        Me.picSecondLogo.Width = 2.40!
        Me.picSecondLogo.Height = 0.2!
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Left = 0.00!
        Me.lblCaption.Top = 0.88!
        Me.lblCaption.Width = 2.40!
        Me.lblCaption.Height = 0.2!
        Me.lblLegend.Name = "lblLegend"
        Me.lblLegend.Left = 2.50!
        Me.lblLegend.Top = 0.88!
        Me.lblLegend.Width = 2.40!
        Me.lblLegend.Height = 0.2!
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Left = 5.00!
        Me.lblDate.Top = 0.88!
        Me.lblDate.Width = 2.40!
        Me.lblDate.Height = 0.2!
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Left = 0.00!
        Me.lblDocumentType.Top = 1.10!
        Me.lblDocumentType.Width = 2.40!
        Me.lblDocumentType.Height = 0.2!
        Me.Shape71.Name = "Shape71"
        Me.Shape71.Left = 2.50!
        Me.Shape71.Top = 1.10!
        Me.Shape71.Width = 2.40!
        Me.Shape71.Height = 0.2!
        Me.Shape73.Name = "Shape73"
        Me.Shape73.Left = 5.00!
        Me.Shape73.Top = 1.10!
        Me.Shape73.Width = 2.40!
        Me.Shape73.Height = 0.2!
        Me.Shape136.Name = "Shape136"
        Me.Shape136.Left = 0.00!
        Me.Shape136.Top = 1.32!
        Me.Shape136.Width = 2.40!
        Me.Shape136.Height = 0.2!
        Me.Shape137.Name = "Shape137"
        Me.Shape137.Left = 2.50!
        Me.Shape137.Top = 1.32!
        Me.Shape137.Width = 2.40!
        Me.Shape137.Height = 0.2!
        Me.Shape138.Name = "Shape138"
        Me.Shape138.Left = 5.00!
        Me.Shape138.Top = 1.32!
        Me.Shape138.Width = 2.40!
        Me.Shape138.Height = 0.2!
        Me.Shape139.Name = "Shape139"
        Me.Shape139.Left = 0.00!
        Me.Shape139.Top = 1.54!
        Me.Shape139.Width = 2.40!
        Me.Shape139.Height = 0.2!
        Me.Sections.Add(Me.PageHeaderSection)
        Me.Sections.Add(Me.DetailSection)
        Me.Sections.Add(Me._pageFooter1)
    End Sub
End Class
