Option Strict Off
Option Explicit On

Partial Public Class arReceiptTaxA408
	Inherits DataDynamics.ActiveReports.ActiveReport
	Private WithEvents TextBox01 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox02 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox03 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Picture01 As DataDynamics.ActiveReports.Picture
	Private WithEvents TextBox04 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox05 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox06 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox07 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox08 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox09 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Shape01 As DataDynamics.ActiveReports.Shape
	Private WithEvents Label01 As DataDynamics.ActiveReports.Label
	Private WithEvents Label02 As DataDynamics.ActiveReports.Label
	Private WithEvents Label03 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label04 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label05 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Shape02 As DataDynamics.ActiveReports.Shape
	Private WithEvents Label06 As DataDynamics.ActiveReports.Label
	Private WithEvents Label07 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label08 As DataDynamics.ActiveReports.Label
	Private WithEvents Label09 As DataDynamics.ActiveReports.Label
	Private WithEvents Label10 As DataDynamics.ActiveReports.Label
	Private WithEvents Label11 As DataDynamics.ActiveReports.Label
	Private WithEvents Label12 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label13 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label14 As DataDynamics.ActiveReports.Label
	Private WithEvents Label15 As DataDynamics.ActiveReports.Label
	Private WithEvents Label16 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label17 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label18 As DataDynamics.ActiveReports.Label
	Private WithEvents Label19 As DataDynamics.ActiveReports.Label
	Private WithEvents Label20 As DataDynamics.ActiveReports.Label
	Private WithEvents Label21 As DataDynamics.ActiveReports.Label
	Private WithEvents Label22 As DataDynamics.ActiveReports.Label
	Private WithEvents Label23 As DataDynamics.ActiveReports.Label
	Private WithEvents Label24 As DataDynamics.ActiveReports.Label
	Private WithEvents CrossSectionBox01 As DataDynamics.ActiveReports.CrossSectionBox
	Private WithEvents Label25 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox20 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox23 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label26 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox24 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label27 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox25 As DataDynamics.ActiveReports.TextBox
	Private WithEvents TextBox26 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Label28 As DataDynamics.ActiveReports.Label
	Private WithEvents Label29 As DataDynamics.ActiveReports.Label
	Private WithEvents Label30 As DataDynamics.ActiveReports.Label
	Private WithEvents Label31 As DataDynamics.ActiveReports.Label
	Private WithEvents TextBox27 As DataDynamics.ActiveReports.TextBox
	Private WithEvents Line01 As DataDynamics.ActiveReports.Line
	Private WithEvents Label32 As DataDynamics.ActiveReports.Label
	Friend WithEvents txtTotalNetSymbol As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTotalNet As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TextBox9 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtLineNo As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TxtInvoiceNo As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TxtNetAmount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TxtDeposit As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TxtVat As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TxtPaidAmount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TxtPaidAmountText As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TxtCustomerName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtAmountPaid As DataDynamics.ActiveReports.TextBox
	Friend WithEvents PicLogo As DataDynamics.ActiveReports.Picture
	Friend WithEvents TxtHeader1 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TxtHeader2 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TxtCompanyName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TxtDocumentTitle As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TxtDocumentNoFooter As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtHeaderRecTax As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtHeaderFPA As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCompanyInfo As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCompanyTaxId As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblName As DataDynamics.ActiveReports.Label
	Friend WithEvents txtCode As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTitle As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCity As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtArea As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCustomerAddress As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtProfession As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTaxOffice As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTime As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtNumber As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblTime As DataDynamics.ActiveReports.Label

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeReport()
		Me.PageHeaderSection = New DataDynamics.ActiveReports.PageHeader()
		Me.DetailSection = New DataDynamics.ActiveReports.Detail()
		Me.PageFooterSection = New DataDynamics.ActiveReports.PageFooter()
		Me.TaxIdTextBox = New DataDynamics.ActiveReports.TextBox()
		Me.TotalTextBox = New DataDynamics.ActiveReports.TextBox()
		Me.TaxTextBox = New DataDynamics.ActiveReports.TextBox()
		Me.CustomerLabel = New DataDynamics.ActiveReports.Label()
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
		Me.TextBox24 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox25 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox26 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox27 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox2 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox3 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox4 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox5 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox6 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox7 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox8 = New DataDynamics.ActiveReports.TextBox()
		Me.TextBox9 = New DataDynamics.ActiveReports.TextBox()
		Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
		Me.PicLogo = New DataDynamics.ActiveReports.Picture()
		Me.TxtCompanyName = New DataDynamics.ActiveReports.TextBox()
		Me.txtTaxID = New DataDynamics.ActiveReports.TextBox()
		Me.lblDate = New DataDynamics.ActiveReports.Label()
		Me.txtDate = New DataDynamics.ActiveReports.TextBox()
		Me.txtTotalNetSymbol = New DataDynamics.ActiveReports.TextBox()
		Me.txtTotalNet = New DataDynamics.ActiveReports.TextBox()
		Me.txtHeaderRecTax = New DataDynamics.ActiveReports.TextBox()
		Me.txtHeaderFPA = New DataDynamics.ActiveReports.TextBox()
		Me.txtCompanyInfo = New DataDynamics.ActiveReports.TextBox()
		Me.txtCompanyTaxId = New DataDynamics.ActiveReports.TextBox()
		Me.txtName = New DataDynamics.ActiveReports.TextBox()
		Me.lblName = New DataDynamics.ActiveReports.Label()
		Me.txtCode = New DataDynamics.ActiveReports.TextBox()
		Me.txtTitle = New DataDynamics.ActiveReports.TextBox()
		Me.txtCity = New DataDynamics.ActiveReports.TextBox()
		Me.txtArea = New DataDynamics.ActiveReports.TextBox()
		Me.txtCustomerAddress = New DataDynamics.ActiveReports.TextBox()
		Me.txtProfession = New DataDynamics.ActiveReports.TextBox()
		Me.txtTaxOffice = New DataDynamics.ActiveReports.TextBox()
		Me.txtTime = New DataDynamics.ActiveReports.TextBox()
		Me.txtNumber = New DataDynamics.ActiveReports.TextBox()
		Me.lblTime = New DataDynamics.ActiveReports.Label()
		Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
		Me.txtPrice = New DataDynamics.ActiveReports.TextBox()
		Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
		Me.txtLineNo = New DataDynamics.ActiveReports.TextBox()
		Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
		Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
		Me.txtTax = New DataDynamics.ActiveReports.TextBox()
		Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
		Me.txtRemark = New DataDynamics.ActiveReports.TextBox()
		Me.TxtInvoiceNo = New DataDynamics.ActiveReports.TextBox()
		Me.TxtNetAmount = New DataDynamics.ActiveReports.TextBox()
		Me.TxtDeposit = New DataDynamics.ActiveReports.TextBox()
		Me.TxtVat = New DataDynamics.ActiveReports.TextBox()
		Me.TxtPaidAmount = New DataDynamics.ActiveReports.TextBox()
		Me.TxtPaidAmountText = New DataDynamics.ActiveReports.TextBox()
		Me.TxtCustomerName = New DataDynamics.ActiveReports.TextBox()
		Me.txtAmountPaid = New DataDynamics.ActiveReports.TextBox()
		Me.TxtHeader1 = New DataDynamics.ActiveReports.TextBox()
		Me.TxtHeader2 = New DataDynamics.ActiveReports.TextBox()
		Me.TxtDocumentTitle = New DataDynamics.ActiveReports.TextBox()
		Me.TxtDocumentNoFooter = New DataDynamics.ActiveReports.TextBox()
		'
		'PageHeaderSection
		'
		Me.PageHeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TaxIdTextBox, Me.TotalTextBox, Me.TaxTextBox, Me.CustomerLabel, Me.TextBox10, Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.TextBox20, Me.TextBox21, Me.TextBox22, Me.TextBox23, Me.TextBox24, Me.TextBox25, Me.TextBox26, Me.TextBox27, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.TextBox9, Me.txtAddress, Me.PicLogo, Me.TxtCompanyName, Me.txtTaxID, Me.lblDate, Me.txtDate, Me.txtTotalNetSymbol, Me.txtTotalNet, Me.txtHeaderRecTax, Me.txtHeaderFPA, Me.txtCompanyInfo, Me.txtCompanyTaxId, Me.txtName, Me.lblName, Me.txtCode, Me.txtTitle, Me.txtCity, Me.txtArea, Me.txtCustomerAddress, Me.txtProfession, Me.txtTaxOffice, Me.txtTime, Me.txtNumber, Me.lblTime})
		Me.PageHeaderSection.Height = 4.18!
		Me.PageHeaderSection.Name = "PageHeaderSection"
		Me.TaxIdTextBox.Name = "TaxIdTextBox"
		Me.TaxIdTextBox.Left = 0.00!
		Me.TaxIdTextBox.Top = 0.00!
		Me.TaxIdTextBox.Width = 2.40!
		Me.TaxIdTextBox.Height = 0.2!
		Me.TotalTextBox.Name = "TotalTextBox"
		Me.TotalTextBox.Left = 2.50!
		Me.TotalTextBox.Top = 0.00!
		Me.TotalTextBox.Width = 2.40!
		Me.TotalTextBox.Height = 0.2!
		Me.TaxTextBox.Name = "TaxTextBox"
		Me.TaxTextBox.Left = 5.00!
		Me.TaxTextBox.Top = 0.00!
		Me.TaxTextBox.Width = 2.40!
		Me.TaxTextBox.Height = 0.2!
		Me.CustomerLabel.Name = "CustomerLabel"
		Me.CustomerLabel.Left = 0.00!
		Me.CustomerLabel.Top = 0.22!
		Me.CustomerLabel.Width = 2.40!
		Me.CustomerLabel.Height = 0.2!
		Me.TextBox10.Name = "TextBox10"
		Me.TextBox10.Left = 2.50!
		Me.TextBox10.Top = 0.22!
		Me.TextBox10.Width = 2.40!
		Me.TextBox10.Height = 0.2!
		Me.TextBox11.Name = "TextBox11"
		Me.TextBox11.Left = 5.00!
		Me.TextBox11.Top = 0.22!
		Me.TextBox11.Width = 2.40!
		Me.TextBox11.Height = 0.2!
		Me.TextBox12.Name = "TextBox12"
		Me.TextBox12.Left = 0.00!
		Me.TextBox12.Top = 0.44!
		Me.TextBox12.Width = 2.40!
		Me.TextBox12.Height = 0.2!
		Me.TextBox13.Name = "TextBox13"
		Me.TextBox13.Left = 2.50!
		Me.TextBox13.Top = 0.44!
		Me.TextBox13.Width = 2.40!
		Me.TextBox13.Height = 0.2!
		Me.TextBox14.Name = "TextBox14"
		Me.TextBox14.Left = 5.00!
		Me.TextBox14.Top = 0.44!
		Me.TextBox14.Width = 2.40!
		Me.TextBox14.Height = 0.2!
		Me.TextBox15.Name = "TextBox15"
		Me.TextBox15.Left = 0.00!
		Me.TextBox15.Top = 0.66!
		Me.TextBox15.Width = 2.40!
		Me.TextBox15.Height = 0.2!
		Me.TextBox16.Name = "TextBox16"
		Me.TextBox16.Left = 2.50!
		Me.TextBox16.Top = 0.66!
		Me.TextBox16.Width = 2.40!
		Me.TextBox16.Height = 0.2!
		Me.TextBox17.Name = "TextBox17"
		Me.TextBox17.Left = 5.00!
		Me.TextBox17.Top = 0.66!
		Me.TextBox17.Width = 2.40!
		Me.TextBox17.Height = 0.2!
		Me.TextBox18.Name = "TextBox18"
		Me.TextBox18.Left = 0.00!
		Me.TextBox18.Top = 0.88!
		Me.TextBox18.Width = 2.40!
		Me.TextBox18.Height = 0.2!
		Me.TextBox19.Name = "TextBox19"
		Me.TextBox19.Left = 2.50!
		Me.TextBox19.Top = 0.88!
		Me.TextBox19.Width = 2.40!
		Me.TextBox19.Height = 0.2!
		Me.TextBox20.Name = "TextBox20"
		Me.TextBox20.Left = 5.00!
		Me.TextBox20.Top = 0.88!
		Me.TextBox20.Width = 2.40!
		Me.TextBox20.Height = 0.2!
		Me.TextBox21.Name = "TextBox21"
		Me.TextBox21.Left = 0.00!
		Me.TextBox21.Top = 1.10!
		Me.TextBox21.Width = 2.40!
		Me.TextBox21.Height = 0.2!
		Me.TextBox22.Name = "TextBox22"
		Me.TextBox22.Left = 2.50!
		Me.TextBox22.Top = 1.10!
		Me.TextBox22.Width = 2.40!
		Me.TextBox22.Height = 0.2!
		Me.TextBox23.Name = "TextBox23"
		Me.TextBox23.Left = 5.00!
		Me.TextBox23.Top = 1.10!
		Me.TextBox23.Width = 2.40!
		Me.TextBox23.Height = 0.2!
		Me.TextBox24.Name = "TextBox24"
		Me.TextBox24.Left = 0.00!
		Me.TextBox24.Top = 1.32!
		Me.TextBox24.Width = 2.40!
		Me.TextBox24.Height = 0.2!
		Me.TextBox25.Name = "TextBox25"
		Me.TextBox25.Left = 2.50!
		Me.TextBox25.Top = 1.32!
		Me.TextBox25.Width = 2.40!
		Me.TextBox25.Height = 0.2!
		Me.TextBox26.Name = "TextBox26"
		Me.TextBox26.Left = 5.00!
		Me.TextBox26.Top = 1.32!
		Me.TextBox26.Width = 2.40!
		Me.TextBox26.Height = 0.2!
		Me.TextBox27.Name = "TextBox27"
		Me.TextBox27.Left = 0.00!
		Me.TextBox27.Top = 1.54!
		Me.TextBox27.Width = 2.40!
		Me.TextBox27.Height = 0.2!
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Left = 2.50!
		Me.TextBox1.Top = 1.54!
		Me.TextBox1.Width = 2.40!
		Me.TextBox1.Height = 0.2!
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.Left = 5.00!
		Me.TextBox2.Top = 1.54!
		Me.TextBox2.Width = 2.40!
		Me.TextBox2.Height = 0.2!
		Me.TextBox3.Name = "TextBox3"
		Me.TextBox3.Left = 0.00!
		Me.TextBox3.Top = 1.76!
		Me.TextBox3.Width = 2.40!
		Me.TextBox3.Height = 0.2!
		Me.TextBox4.Name = "TextBox4"
		Me.TextBox4.Left = 2.50!
		Me.TextBox4.Top = 1.76!
		Me.TextBox4.Width = 2.40!
		Me.TextBox4.Height = 0.2!
		Me.TextBox5.Name = "TextBox5"
		Me.TextBox5.Left = 5.00!
		Me.TextBox5.Top = 1.76!
		Me.TextBox5.Width = 2.40!
		Me.TextBox5.Height = 0.2!
		Me.TextBox6.Name = "TextBox6"
		Me.TextBox6.Left = 0.00!
		Me.TextBox6.Top = 1.98!
		Me.TextBox6.Width = 2.40!
		Me.TextBox6.Height = 0.2!
		Me.TextBox7.Name = "TextBox7"
		Me.TextBox7.Left = 2.50!
		Me.TextBox7.Top = 1.98!
		Me.TextBox7.Width = 2.40!
		Me.TextBox7.Height = 0.2!
		Me.TextBox8.Name = "TextBox8"
		Me.TextBox8.Left = 5.00!
		Me.TextBox8.Top = 1.98!
		Me.TextBox8.Width = 2.40!
		Me.TextBox8.Height = 0.2!
		Me.TextBox9.Name = "TextBox9"
		Me.TextBox9.Left = 0.00!
		Me.TextBox9.Top = 2.20!
		Me.TextBox9.Width = 2.40!
		Me.TextBox9.Height = 0.2!
		Me.txtAddress.Name = "txtAddress"
		Me.txtAddress.Left = 2.50!
		Me.txtAddress.Top = 2.20!
		Me.txtAddress.Width = 2.40!
		Me.txtAddress.Height = 0.2!
		Me.PicLogo.Name = "PicLogo"
		Me.PicLogo.Left = 5.00!
		Me.PicLogo.Top = 2.20!
		Me.PicLogo.Width = 2.40!
		Me.PicLogo.Height = 0.2!
		Me.TxtCompanyName.Name = "TxtCompanyName"
		Me.TxtCompanyName.Left = 0.00!
		Me.TxtCompanyName.Top = 2.42!
		Me.TxtCompanyName.Width = 2.40!
		Me.TxtCompanyName.Height = 0.2!
		Me.txtTaxID.Name = "txtTaxID"
		Me.txtTaxID.Left = 2.50!
		Me.txtTaxID.Top = 2.42!
		Me.txtTaxID.Width = 2.40!
		Me.txtTaxID.Height = 0.2!
		Me.lblDate.Name = "lblDate"
		Me.lblDate.Left = 5.00!
		Me.lblDate.Top = 2.42!
		Me.lblDate.Width = 2.40!
		Me.lblDate.Height = 0.2!
		Me.txtDate.Name = "txtDate"
		Me.txtDate.Left = 0.00!
		Me.txtDate.Top = 2.64!
		Me.txtDate.Width = 2.40!
		Me.txtDate.Height = 0.2!
		Me.txtTotalNetSymbol.Name = "txtTotalNetSymbol"
		Me.txtTotalNetSymbol.Left = 2.50!
		Me.txtTotalNetSymbol.Top = 2.64!
		Me.txtTotalNetSymbol.Width = 2.40!
		Me.txtTotalNetSymbol.Height = 0.2!
		Me.txtTotalNet.Name = "txtTotalNet"
		Me.txtTotalNet.Left = 5.00!
		Me.txtTotalNet.Top = 2.64!
		Me.txtTotalNet.Width = 2.40!
		Me.txtTotalNet.Height = 0.2!
		Me.txtHeaderRecTax.Name = "txtHeaderRecTax"
		Me.txtHeaderRecTax.Left = 0.00!
		Me.txtHeaderRecTax.Top = 2.86!
		Me.txtHeaderRecTax.Width = 2.40!
		Me.txtHeaderRecTax.Height = 0.2!
		Me.txtHeaderFPA.Name = "txtHeaderFPA"
		Me.txtHeaderFPA.Left = 2.50!
		Me.txtHeaderFPA.Top = 2.86!
		Me.txtHeaderFPA.Width = 2.40!
		Me.txtHeaderFPA.Height = 0.2!
		Me.txtCompanyInfo.Name = "txtCompanyInfo"
		Me.txtCompanyInfo.Left = 5.00!
		Me.txtCompanyInfo.Top = 2.86!
		Me.txtCompanyInfo.Width = 2.40!
		Me.txtCompanyInfo.Height = 0.2!
		Me.txtCompanyTaxId.Name = "txtCompanyTaxId"
		Me.txtCompanyTaxId.Left = 0.00!
		Me.txtCompanyTaxId.Top = 3.08!
		Me.txtCompanyTaxId.Width = 2.40!
		Me.txtCompanyTaxId.Height = 0.2!
		Me.txtName.Name = "txtName"
		Me.txtName.Left = 2.50!
		Me.txtName.Top = 3.08!
		Me.txtName.Width = 2.40!
		Me.txtName.Height = 0.2!
		Me.lblName.Name = "lblName"
		Me.lblName.Left = 5.00!
		Me.lblName.Top = 3.08!
		Me.lblName.Width = 2.40!
		Me.lblName.Height = 0.2!
		Me.txtCode.Name = "txtCode"
		Me.txtCode.Left = 0.00!
		Me.txtCode.Top = 3.30!
		Me.txtCode.Width = 2.40!
		Me.txtCode.Height = 0.2!
		Me.txtTitle.Name = "txtTitle"
		Me.txtTitle.Left = 2.50!
		Me.txtTitle.Top = 3.30!
		Me.txtTitle.Width = 2.40!
		Me.txtTitle.Height = 0.2!
		Me.txtCity.Name = "txtCity"
		Me.txtCity.Left = 5.00!
		Me.txtCity.Top = 3.30!
		Me.txtCity.Width = 2.40!
		Me.txtCity.Height = 0.2!
		Me.txtArea.Name = "txtArea"
		Me.txtArea.Left = 0.00!
		Me.txtArea.Top = 3.52!
		Me.txtArea.Width = 2.40!
		Me.txtArea.Height = 0.2!
		Me.txtCustomerAddress.Name = "txtCustomerAddress"
		Me.txtCustomerAddress.Left = 2.50!
		Me.txtCustomerAddress.Top = 3.52!
		Me.txtCustomerAddress.Width = 2.40!
		Me.txtCustomerAddress.Height = 0.2!
		Me.txtProfession.Name = "txtProfession"
		Me.txtProfession.Left = 5.00!
		Me.txtProfession.Top = 3.52!
		Me.txtProfession.Width = 2.40!
		Me.txtProfession.Height = 0.2!
		Me.txtTaxOffice.Name = "txtTaxOffice"
		Me.txtTaxOffice.Left = 0.00!
		Me.txtTaxOffice.Top = 3.74!
		Me.txtTaxOffice.Width = 2.40!
		Me.txtTaxOffice.Height = 0.2!
		Me.txtTime.Name = "txtTime"
		Me.txtTime.Left = 2.50!
		Me.txtTime.Top = 3.74!
		Me.txtTime.Width = 2.40!
		Me.txtTime.Height = 0.2!
		Me.txtNumber.Name = "txtNumber"
		Me.txtNumber.Left = 5.00!
		Me.txtNumber.Top = 3.74!
		Me.txtNumber.Width = 2.40!
		Me.txtNumber.Height = 0.2!
		Me.lblTime.Name = "lblTime"
		Me.lblTime.Left = 0.00!
		Me.lblTime.Top = 3.96!
		Me.lblTime.Width = 2.40!
		Me.lblTime.Height = 0.2!
		'
		'DetailSection
		'
		Me.DetailSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAmount, Me.txtPrice, Me.txtUnit, Me.txtLineNo, Me.txtDescription, Me.txtQuantity, Me.txtTax})
		Me.DetailSection.Height = 0.66!
		Me.DetailSection.Name = "DetailSection"
		Me.txtAmount.Name = "txtAmount"
		Me.txtAmount.Left = 0.00!
		Me.txtAmount.Top = 0.00!
		Me.txtAmount.Width = 2.40!
		Me.txtAmount.Height = 0.2!
		Me.txtPrice.Name = "txtPrice"
		Me.txtPrice.Left = 2.50!
		Me.txtPrice.Top = 0.00!
		Me.txtPrice.Width = 2.40!
		Me.txtPrice.Height = 0.2!
		Me.txtUnit.Name = "txtUnit"
		Me.txtUnit.Left = 5.00!
		Me.txtUnit.Top = 0.00!
		Me.txtUnit.Width = 2.40!
		Me.txtUnit.Height = 0.2!
		Me.txtLineNo.Name = "txtLineNo"
		Me.txtLineNo.Left = 0.00!
		Me.txtLineNo.Top = 0.22!
		Me.txtLineNo.Width = 2.40!
		Me.txtLineNo.Height = 0.2!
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
		Me.txtTax.Name = "txtTax"
		Me.txtTax.Left = 0.00!
		Me.txtTax.Top = 0.44!
		Me.txtTax.Width = 2.40!
		Me.txtTax.Height = 0.2!
		'
		'PageFooterSection
		'
		Me.PageFooterSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDiscount, Me.txtRemark, Me.TxtInvoiceNo, Me.TxtNetAmount, Me.TxtDeposit, Me.TxtVat, Me.TxtPaidAmount, Me.TxtPaidAmountText, Me.TxtCustomerName, Me.txtAmountPaid, Me.TxtHeader1, Me.TxtHeader2, Me.TxtDocumentTitle, Me.TxtDocumentNoFooter})
		Me.PageFooterSection.Height = 1.10!
		Me.PageFooterSection.Name = "PageFooterSection"
		Me.txtDiscount.Name = "txtDiscount"
		Me.txtDiscount.Left = 0.00!
		Me.txtDiscount.Top = 0.00!
		Me.txtDiscount.Width = 2.40!
		Me.txtDiscount.Height = 0.2!
		Me.txtRemark.Name = "txtRemark"
		Me.txtRemark.Left = 2.50!
		Me.txtRemark.Top = 0.00!
		Me.txtRemark.Width = 2.40!
		Me.txtRemark.Height = 0.2!
		Me.TxtInvoiceNo.Name = "TxtInvoiceNo"
		Me.TxtInvoiceNo.Left = 5.00!
		Me.TxtInvoiceNo.Top = 0.00!
		Me.TxtInvoiceNo.Width = 2.40!
		Me.TxtInvoiceNo.Height = 0.2!
		Me.TxtNetAmount.Name = "TxtNetAmount"
		Me.TxtNetAmount.Left = 0.00!
		Me.TxtNetAmount.Top = 0.22!
		Me.TxtNetAmount.Width = 2.40!
		Me.TxtNetAmount.Height = 0.2!
		Me.TxtDeposit.Name = "TxtDeposit"
		Me.TxtDeposit.Left = 2.50!
		Me.TxtDeposit.Top = 0.22!
		Me.TxtDeposit.Width = 2.40!
		Me.TxtDeposit.Height = 0.2!
		Me.TxtVat.Name = "TxtVat"
		Me.TxtVat.Left = 5.00!
		Me.TxtVat.Top = 0.22!
		Me.TxtVat.Width = 2.40!
		Me.TxtVat.Height = 0.2!
		Me.TxtPaidAmount.Name = "TxtPaidAmount"
		Me.TxtPaidAmount.Left = 0.00!
		Me.TxtPaidAmount.Top = 0.44!
		Me.TxtPaidAmount.Width = 2.40!
		Me.TxtPaidAmount.Height = 0.2!
		Me.TxtPaidAmountText.Name = "TxtPaidAmountText"
		Me.TxtPaidAmountText.Left = 2.50!
		Me.TxtPaidAmountText.Top = 0.44!
		Me.TxtPaidAmountText.Width = 2.40!
		Me.TxtPaidAmountText.Height = 0.2!
		Me.TxtCustomerName.Name = "TxtCustomerName"
		Me.TxtCustomerName.Left = 5.00!
		Me.TxtCustomerName.Top = 0.44!
		Me.TxtCustomerName.Width = 2.40!
		Me.TxtCustomerName.Height = 0.2!
		Me.txtAmountPaid.Name = "txtAmountPaid"
		Me.txtAmountPaid.Left = 0.00!
		Me.txtAmountPaid.Top = 0.66!
		Me.txtAmountPaid.Width = 2.40!
		Me.txtAmountPaid.Height = 0.2!
		Me.TxtHeader1.Name = "TxtHeader1"
		Me.TxtHeader1.Left = 2.50!
		Me.TxtHeader1.Top = 0.66!
		Me.TxtHeader1.Width = 2.40!
		Me.TxtHeader1.Height = 0.2!
		Me.TxtHeader2.Name = "TxtHeader2"
		Me.TxtHeader2.Left = 5.00!
		Me.TxtHeader2.Top = 0.66!
		Me.TxtHeader2.Width = 2.40!
		Me.TxtHeader2.Height = 0.2!
		Me.TxtDocumentTitle.Name = "TxtDocumentTitle"
		Me.TxtDocumentTitle.Left = 0.00!
		Me.TxtDocumentTitle.Top = 0.88!
		Me.TxtDocumentTitle.Width = 2.40!
		Me.TxtDocumentTitle.Height = 0.2!
		Me.TxtDocumentNoFooter.Name = "TxtDocumentNoFooter"
		Me.TxtDocumentNoFooter.Left = 2.50!
		Me.TxtDocumentNoFooter.Top = 0.88!
		Me.TxtDocumentNoFooter.Width = 2.40!
		Me.TxtDocumentNoFooter.Height = 0.2!
		Me.Sections.Add(Me.PageHeaderSection)
		Me.Sections.Add(Me.DetailSection)
		Me.Sections.Add(Me.PageFooterSection)
	End Sub
End Class
