Partial Public Class arReceiptNormal1
	Inherits DataDynamics.ActiveReports.ActiveReport

	Private WithEvents ReceiptTextBox1 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox2 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox3 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptPicture1 As DataDynamics.ActiveReports.Picture
	Private WithEvents ReceiptLabel1 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox4 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox5 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox6 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox7 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox8 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox9 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox10 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel2 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel3 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel4 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel5 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox11 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel6 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox12 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel7 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel8 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox13 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel9 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel10 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel11 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel12 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox14 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel13 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel14 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel15 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel16 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox15 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel17 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox16 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel18 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel19 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel20 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel21 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel22 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel23 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel24 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLine1 As DataDynamics.ActiveReports.Line
	Private WithEvents ReceiptTextBox17 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptTextBox18 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel25 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLine2 As DataDynamics.ActiveReports.Line
	Private WithEvents ReceiptLabel26 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox19 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLine3 As DataDynamics.ActiveReports.Line
	Private WithEvents ReceiptLine4 As DataDynamics.ActiveReports.Line
	Private WithEvents ReceiptLabel27 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel28 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel29 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel30 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLine5 As DataDynamics.ActiveReports.Line
	Private WithEvents ReceiptLabel31 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptTextBox20 As DataDynamics.ActiveReports.TextBox
	Private WithEvents ReceiptLabel32 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLine6 As DataDynamics.ActiveReports.Line
	Private WithEvents ReceiptBarcode1 As DataDynamics.ActiveReports.Barcode
	Private WithEvents ReceiptLine7 As DataDynamics.ActiveReports.Line
	Private WithEvents ReceiptLabel33 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel34 As DataDynamics.ActiveReports.Label
	Private WithEvents ReceiptLabel35 As DataDynamics.ActiveReports.Label
    Friend WithEvents TxtField1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField9 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVatNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCancelledNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerStreet As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDeliveryAddress As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDeliveryAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerProfession As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblInvoiceDate As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtCompanyInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCopyLabel As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailSection = New DataDynamics.ActiveReports.Detail()
        Me.PageFooterSection = New DataDynamics.ActiveReports.PageFooter()
        Me.txtInvoiceID = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetTotal = New DataDynamics.ActiveReports.TextBox()
        Me.TxtReferenceDoc = New DataDynamics.ActiveReports.TextBox()
        Me.LblHeaderInvoice = New DataDynamics.ActiveReports.Label()
        Me.TxtField1 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField2 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField4 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField5 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField6 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField7 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField8 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField9 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField10 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField11 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField12 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField13 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField14 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField15 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField16 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField17 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField18 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField19 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField20 = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtVatNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtCancelledNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerStreet = New DataDynamics.ActiveReports.TextBox()
        Me.lblDeliveryAddress = New DataDynamics.ActiveReports.Label()
        Me.txtDeliveryAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerProfession = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerLocation = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceDate = New DataDynamics.ActiveReports.TextBox()
        Me.lblInvoiceDate = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtCompanyInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txtTitle = New DataDynamics.ActiveReports.TextBox()
        Me.txtCopyLabel = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeaderSection
        '
        Me.PageHeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtInvoiceID, Me.txtNetTotal, Me.TxtReferenceDoc, Me.LblHeaderInvoice, Me.TxtField1, Me.TxtField2, Me.TxtField4, Me.TxtField5, Me.TxtField6, Me.TxtField7, Me.TxtField8, Me.TxtField9, Me.TxtField10, Me.TxtField11, Me.TxtField12, Me.TxtField13, Me.TxtField14, Me.TxtField15, Me.TxtField16, Me.TxtField17, Me.TxtField18, Me.TxtField19, Me.TxtField20})
        Me.PageHeaderSection.Height = 2.00!
        Me.PageHeaderSection.Name = "PageHeaderSection"
        Me.txtInvoiceID.Name = "txtInvoiceID"
        Me.txtInvoiceID.Left = 0.00!
        Me.txtInvoiceID.Top = 0.00!
        Me.txtInvoiceID.Width = 2.40!
        Me.txtInvoiceID.Height = 0.20!
        Me.txtNetTotal.Name = "txtNetTotal"
        Me.txtNetTotal.Left = 2.50!
        Me.txtNetTotal.Top = 0.00!
        Me.txtNetTotal.Width = 2.40!
        Me.txtNetTotal.Height = 0.20!
        Me.TxtReferenceDoc.Name = "TxtReferenceDoc"
        Me.TxtReferenceDoc.Left = 5.00!
        Me.TxtReferenceDoc.Top = 0.00!
        Me.TxtReferenceDoc.Width = 2.40!
        Me.TxtReferenceDoc.Height = 0.20!
        Me.LblHeaderInvoice.Name = "LblHeaderInvoice"
        Me.LblHeaderInvoice.Left = 0.00!
        Me.LblHeaderInvoice.Top = 0.25!
        Me.LblHeaderInvoice.Width = 2.40!
        Me.LblHeaderInvoice.Height = 0.20!
        Me.TxtField1.Name = "TxtField1"
        Me.TxtField1.Left = 2.50!
        Me.TxtField1.Top = 0.25!
        Me.TxtField1.Width = 2.40!
        Me.TxtField1.Height = 0.20!
        Me.TxtField2.Name = "TxtField2"
        Me.TxtField2.Left = 5.00!
        Me.TxtField2.Top = 0.25!
        Me.TxtField2.Width = 2.40!
        Me.TxtField2.Height = 0.20!
        Me.TxtField4.Name = "TxtField4"
        Me.TxtField4.Left = 0.00!
        Me.TxtField4.Top = 0.50!
        Me.TxtField4.Width = 2.40!
        Me.TxtField4.Height = 0.20!
        Me.TxtField5.Name = "TxtField5"
        Me.TxtField5.Left = 2.50!
        Me.TxtField5.Top = 0.50!
        Me.TxtField5.Width = 2.40!
        Me.TxtField5.Height = 0.20!
        Me.TxtField6.Name = "TxtField6"
        Me.TxtField6.Left = 5.00!
        Me.TxtField6.Top = 0.50!
        Me.TxtField6.Width = 2.40!
        Me.TxtField6.Height = 0.20!
        Me.TxtField7.Name = "TxtField7"
        Me.TxtField7.Left = 0.00!
        Me.TxtField7.Top = 0.75!
        Me.TxtField7.Width = 2.40!
        Me.TxtField7.Height = 0.20!
        Me.TxtField8.Name = "TxtField8"
        Me.TxtField8.Left = 2.50!
        Me.TxtField8.Top = 0.75!
        Me.TxtField8.Width = 2.40!
        Me.TxtField8.Height = 0.20!
        Me.TxtField9.Name = "TxtField9"
        Me.TxtField9.Left = 5.00!
        Me.TxtField9.Top = 0.75!
        Me.TxtField9.Width = 2.40!
        Me.TxtField9.Height = 0.20!
        Me.TxtField10.Name = "TxtField10"
        Me.TxtField10.Left = 0.00!
        Me.TxtField10.Top = 1.00!
        Me.TxtField10.Width = 2.40!
        Me.TxtField10.Height = 0.20!
        Me.TxtField11.Name = "TxtField11"
        Me.TxtField11.Left = 2.50!
        Me.TxtField11.Top = 1.00!
        Me.TxtField11.Width = 2.40!
        Me.TxtField11.Height = 0.20!
        Me.TxtField12.Name = "TxtField12"
        Me.TxtField12.Left = 5.00!
        Me.TxtField12.Top = 1.00!
        Me.TxtField12.Width = 2.40!
        Me.TxtField12.Height = 0.20!
        Me.TxtField13.Name = "TxtField13"
        Me.TxtField13.Left = 0.00!
        Me.TxtField13.Top = 1.25!
        Me.TxtField13.Width = 2.40!
        Me.TxtField13.Height = 0.20!
        Me.TxtField14.Name = "TxtField14"
        Me.TxtField14.Left = 2.50!
        Me.TxtField14.Top = 1.25!
        Me.TxtField14.Width = 2.40!
        Me.TxtField14.Height = 0.20!
        Me.TxtField15.Name = "TxtField15"
        Me.TxtField15.Left = 5.00!
        Me.TxtField15.Top = 1.25!
        Me.TxtField15.Width = 2.40!
        Me.TxtField15.Height = 0.20!
        Me.TxtField16.Name = "TxtField16"
        Me.TxtField16.Left = 0.00!
        Me.TxtField16.Top = 1.50!
        Me.TxtField16.Width = 2.40!
        Me.TxtField16.Height = 0.20!
        Me.TxtField17.Name = "TxtField17"
        Me.TxtField17.Left = 2.50!
        Me.TxtField17.Top = 1.50!
        Me.TxtField17.Width = 2.40!
        Me.TxtField17.Height = 0.20!
        Me.TxtField18.Name = "TxtField18"
        Me.TxtField18.Left = 5.00!
        Me.TxtField18.Top = 1.50!
        Me.TxtField18.Width = 2.40!
        Me.TxtField18.Height = 0.20!
        Me.TxtField19.Name = "TxtField19"
        Me.TxtField19.Left = 0.00!
        Me.TxtField19.Top = 1.75!
        Me.TxtField19.Width = 2.40!
        Me.TxtField19.Height = 0.20!
        Me.TxtField20.Name = "TxtField20"
        Me.TxtField20.Left = 2.50!
        Me.TxtField20.Top = 1.75!
        Me.TxtField20.Width = 2.40!
        Me.TxtField20.Height = 0.20!
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAddress, Me.txtCompanyName, Me.txtVatNumber, Me.txtInvoiceNumber, Me.txtCancelledNumber, Me.txtCustomerCode, Me.txtCustomerName, Me.txtCustomerStreet, Me.lblDeliveryAddress, Me.txtDeliveryAddress, Me.txtCustomerProfession, Me.txtCustomerLocation, Me.txtInvoiceDate, Me.lblInvoiceDate, Me.picLogo, Me.txtCompanyInfo, Me.txtTitle, Me.txtCopyLabel})
        Me.DetailSection.Height = 1.50!
        Me.DetailSection.Name = "DetailSection"
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 0.00!
        Me.txtAddress.Top = 0.00!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.20!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 2.50!
        Me.txtCompanyName.Top = 0.00!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.20!
        Me.txtVatNumber.Name = "txtVatNumber"
        Me.txtVatNumber.Left = 5.00!
        Me.txtVatNumber.Top = 0.00!
        Me.txtVatNumber.Width = 2.40!
        Me.txtVatNumber.Height = 0.20!
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Left = 0.00!
        Me.txtInvoiceNumber.Top = 0.25!
        Me.txtInvoiceNumber.Width = 2.40!
        Me.txtInvoiceNumber.Height = 0.20!
        Me.txtCancelledNumber.Name = "txtCancelledNumber"
        Me.txtCancelledNumber.Left = 2.50!
        Me.txtCancelledNumber.Top = 0.25!
        Me.txtCancelledNumber.Width = 2.40!
        Me.txtCancelledNumber.Height = 0.20!
        Me.txtCustomerCode.Name = "txtCustomerCode"
        Me.txtCustomerCode.Left = 5.00!
        Me.txtCustomerCode.Top = 0.25!
        Me.txtCustomerCode.Width = 2.40!
        Me.txtCustomerCode.Height = 0.20!
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Left = 0.00!
        Me.txtCustomerName.Top = 0.50!
        Me.txtCustomerName.Width = 2.40!
        Me.txtCustomerName.Height = 0.20!
        Me.txtCustomerStreet.Name = "txtCustomerStreet"
        Me.txtCustomerStreet.Left = 2.50!
        Me.txtCustomerStreet.Top = 0.50!
        Me.txtCustomerStreet.Width = 2.40!
        Me.txtCustomerStreet.Height = 0.20!
        Me.lblDeliveryAddress.Name = "lblDeliveryAddress"
        Me.lblDeliveryAddress.Left = 5.00!
        Me.lblDeliveryAddress.Top = 0.50!
        Me.lblDeliveryAddress.Width = 2.40!
        Me.lblDeliveryAddress.Height = 0.20!
        Me.txtDeliveryAddress.Name = "txtDeliveryAddress"
        Me.txtDeliveryAddress.Left = 0.00!
        Me.txtDeliveryAddress.Top = 0.75!
        Me.txtDeliveryAddress.Width = 2.40!
        Me.txtDeliveryAddress.Height = 0.20!
        Me.txtCustomerProfession.Name = "txtCustomerProfession"
        Me.txtCustomerProfession.Left = 2.50!
        Me.txtCustomerProfession.Top = 0.75!
        Me.txtCustomerProfession.Width = 2.40!
        Me.txtCustomerProfession.Height = 0.20!
        Me.txtCustomerLocation.Name = "txtCustomerLocation"
        Me.txtCustomerLocation.Left = 5.00!
        Me.txtCustomerLocation.Top = 0.75!
        Me.txtCustomerLocation.Width = 2.40!
        Me.txtCustomerLocation.Height = 0.20!
        Me.txtInvoiceDate.Name = "txtInvoiceDate"
        Me.txtInvoiceDate.Left = 0.00!
        Me.txtInvoiceDate.Top = 1.00!
        Me.txtInvoiceDate.Width = 2.40!
        Me.txtInvoiceDate.Height = 0.20!
        Me.lblInvoiceDate.Name = "lblInvoiceDate"
        Me.lblInvoiceDate.Left = 2.50!
        Me.lblInvoiceDate.Top = 1.00!
        Me.lblInvoiceDate.Width = 2.40!
        Me.lblInvoiceDate.Height = 0.20!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 5.00!
        Me.picLogo.Top = 1.00!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.20!
        Me.txtCompanyInfo.Name = "txtCompanyInfo"
        Me.txtCompanyInfo.Left = 0.00!
        Me.txtCompanyInfo.Top = 1.25!
        Me.txtCompanyInfo.Width = 2.40!
        Me.txtCompanyInfo.Height = 0.20!
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Left = 2.50!
        Me.txtTitle.Top = 1.25!
        Me.txtTitle.Width = 2.40!
        Me.txtTitle.Height = 0.20!
        Me.txtCopyLabel.Name = "txtCopyLabel"
        Me.txtCopyLabel.Left = 5.00!
        Me.txtCopyLabel.Top = 1.25!
        Me.txtCopyLabel.Width = 2.40!
        Me.txtCopyLabel.Height = 0.20!
        '
        'PageFooterSection
        '
        Me.PageFooterSection.Height = 0.25!
        Me.PageFooterSection.Name = "PageFooterSection"
        Me.Sections.Add(Me.PageHeaderSection)
        Me.Sections.Add(Me.DetailSection)
        Me.Sections.Add(Me.PageFooterSection)
    End Sub
End Class
