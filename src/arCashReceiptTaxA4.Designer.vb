Partial Public Class arCashReceiptTaxA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    Friend WithEvents barDocumentNumber As DataDynamics.ActiveReports.Barcode
    Friend WithEvents DocumentNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAccount As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBank As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCustomerInfo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDocumentType As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHeader As DataDynamics.ActiveReports.Label
    Friend WithEvents lblIRRate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblMark1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblMark2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblMark3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblMark4 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPhone As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPrintDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceiptType As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReceivedFrom As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRemarks As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSubHeader As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTaxId As DataDynamics.ActiveReports.Label
    Friend WithEvents lineBottom As DataDynamics.ActiveReports.Line
    Friend WithEvents lineHeader As DataDynamics.ActiveReports.Line
    Friend WithEvents lineTop As DataDynamics.ActiveReports.Line
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents picSeal As DataDynamics.ActiveReports.Picture
    Friend WithEvents shpHeader As DataDynamics.ActiveReports.Shape
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox25 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox26 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox27 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox28 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox29 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox30 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox31 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox32 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox9 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompany As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtConcept As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomer As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerCaption As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomerCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDateCaption As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtIRRetention As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtIVARetention As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMunicipalRetention As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRegistry As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSubtotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalPaid As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeReport()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.lblHeader = New DataDynamics.ActiveReports.Label()
        Me.lblSubHeader = New DataDynamics.ActiveReports.Label()
        Me.lblDocumentType = New DataDynamics.ActiveReports.Label()
        Me.lineHeader = New DataDynamics.ActiveReports.Line()
        Me.lblReceiptType = New DataDynamics.ActiveReports.Label()
        Me.txtCompany = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtRegistry = New DataDynamics.ActiveReports.TextBox()
        Me.DocumentNumber = New DataDynamics.ActiveReports.TextBox()
        Me.barDocumentNumber = New DataDynamics.ActiveReports.Barcode()
        Me.lineTop = New DataDynamics.ActiveReports.Line()
        Me.shpHeader = New DataDynamics.ActiveReports.Shape()
        Me.txtCustomerCaption = New DataDynamics.ActiveReports.TextBox()
        Me.lblCustomerInfo = New DataDynamics.ActiveReports.Label()
        Me.txtDateCaption = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomerCity = New DataDynamics.ActiveReports.TextBox()
        Me.txtDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.lineBottom = New DataDynamics.ActiveReports.Line()
        Me.lblRemarks = New DataDynamics.ActiveReports.Label()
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
        Me.TextBox24 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox31 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox25 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox26 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox27 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox32 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox28 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox29 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox30 = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtSubtotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtIRRetention = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtIVARetention = New DataDynamics.ActiveReports.TextBox()
        Me.txtMunicipalRetention = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalPaid = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtConcept = New DataDynamics.ActiveReports.TextBox()
        Me.lblIRRate = New DataDynamics.ActiveReports.Label()
        Me.lblMark1 = New DataDynamics.ActiveReports.Label()
        Me.lblMark2 = New DataDynamics.ActiveReports.Label()
        Me.lblMark3 = New DataDynamics.ActiveReports.Label()
        Me.lblMark4 = New DataDynamics.ActiveReports.Label()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.picSeal = New DataDynamics.ActiveReports.Picture()
        Me.lblTaxId = New DataDynamics.ActiveReports.Label()
        Me.lblPhone = New DataDynamics.ActiveReports.Label()
        Me.lblPrintDate = New DataDynamics.ActiveReports.Label()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReceivedFrom = New DataDynamics.ActiveReports.Label()
        Me.txtCustomer = New DataDynamics.ActiveReports.TextBox()
        Me.lblPaymentDate = New DataDynamics.ActiveReports.Label()
        Me.txtBank = New DataDynamics.ActiveReports.TextBox()
        Me.txtAccount = New DataDynamics.ActiveReports.TextBox()
        Me.lblBank = New DataDynamics.ActiveReports.Label()
        Me.lblAccount = New DataDynamics.ActiveReports.Label()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblHeader, Me.lblSubHeader, Me.lblDocumentType, Me.lineHeader, Me.lblReceiptType, Me.txtCompany, Me.txtAddress, Me.txtContact, Me.txtRegistry, Me.DocumentNumber, Me.barDocumentNumber, Me.lineTop, Me.shpHeader, Me.txtCustomerCaption, Me.lblCustomerInfo, Me.txtDateCaption, Me.txtCustomerAddress, Me.txtCustomerCity, Me.txtDate, Me.txtRemarks, Me.lineBottom, Me.lblRemarks, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.TextBox9, Me.TextBox10, Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.TextBox20, Me.TextBox21, Me.TextBox22, Me.TextBox23, Me.TextBox24, Me.TextBox31})
        Me.PageHeader1.Height = 3.52!
        Me.PageHeader1.Name = "PageHeader1"
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Left = 0.00!
        Me.lblHeader.Top = 0.00!
        Me.lblHeader.Width = 2.40!
        Me.lblHeader.Height = 0.2!
        Me.lblSubHeader.Name = "lblSubHeader"
        Me.lblSubHeader.Left = 2.50!
        Me.lblSubHeader.Top = 0.00!
        Me.lblSubHeader.Width = 2.40!
        Me.lblSubHeader.Height = 0.2!
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Left = 5.00!
        Me.lblDocumentType.Top = 0.00!
        Me.lblDocumentType.Width = 2.40!
        Me.lblDocumentType.Height = 0.2!
        Me.lineHeader.Name = "lineHeader"
        Me.lineHeader.X1 = 0.00!
        Me.lineHeader.X2 = 2.40!
        Me.lineHeader.Y1 = 0.32!
        Me.lineHeader.Y2 = 0.32!
        Me.lineHeader.Left = 0.00!
        Me.lineHeader.Top = 0.22!
        Me.lineHeader.Width = 2.40!
        Me.lineHeader.Height = 0.2!
        Me.lblReceiptType.Name = "lblReceiptType"
        Me.lblReceiptType.Left = 2.50!
        Me.lblReceiptType.Top = 0.22!
        Me.lblReceiptType.Width = 2.40!
        Me.lblReceiptType.Height = 0.2!
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Left = 5.00!
        Me.txtCompany.Top = 0.22!
        Me.txtCompany.Width = 2.40!
        Me.txtCompany.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 0.00!
        Me.txtAddress.Top = 0.44!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Left = 2.50!
        Me.txtContact.Top = 0.44!
        Me.txtContact.Width = 2.40!
        Me.txtContact.Height = 0.2!
        Me.txtRegistry.Name = "txtRegistry"
        Me.txtRegistry.Left = 5.00!
        Me.txtRegistry.Top = 0.44!
        Me.txtRegistry.Width = 2.40!
        Me.txtRegistry.Height = 0.2!
        Me.DocumentNumber.Name = "DocumentNumber"
        Me.DocumentNumber.Left = 0.00!
        Me.DocumentNumber.Top = 0.66!
        Me.DocumentNumber.Width = 2.40!
        Me.DocumentNumber.Height = 0.2!
        Me.barDocumentNumber.Name = "barDocumentNumber"
        Me.barDocumentNumber.Left = 2.50!
        Me.barDocumentNumber.Top = 0.66!
        Me.barDocumentNumber.Width = 2.40!
        Me.barDocumentNumber.Height = 0.2!
        Me.lineTop.Name = "lineTop"
        Me.lineTop.X1 = 5.00!
        Me.lineTop.X2 = 7.40!
        Me.lineTop.Y1 = 0.76!
        Me.lineTop.Y2 = 0.76!
        Me.lineTop.Left = 5.00!
        Me.lineTop.Top = 0.66!
        Me.lineTop.Width = 2.40!
        Me.lineTop.Height = 0.2!
        Me.shpHeader.Name = "shpHeader"
        Me.shpHeader.Left = 0.00!
        Me.shpHeader.Top = 0.88!
        Me.shpHeader.Width = 2.40!
        Me.shpHeader.Height = 0.2!
        Me.txtCustomerCaption.Name = "txtCustomerCaption"
        Me.txtCustomerCaption.Left = 2.50!
        Me.txtCustomerCaption.Top = 0.88!
        Me.txtCustomerCaption.Width = 2.40!
        Me.txtCustomerCaption.Height = 0.2!
        Me.lblCustomerInfo.Name = "lblCustomerInfo"
        Me.lblCustomerInfo.Left = 5.00!
        Me.lblCustomerInfo.Top = 0.88!
        Me.lblCustomerInfo.Width = 2.40!
        Me.lblCustomerInfo.Height = 0.2!
        Me.txtDateCaption.Name = "txtDateCaption"
        Me.txtDateCaption.Left = 0.00!
        Me.txtDateCaption.Top = 1.10!
        Me.txtDateCaption.Width = 2.40!
        Me.txtDateCaption.Height = 0.2!
        Me.txtCustomerAddress.Name = "txtCustomerAddress"
        Me.txtCustomerAddress.Left = 2.50!
        Me.txtCustomerAddress.Top = 1.10!
        Me.txtCustomerAddress.Width = 2.40!
        Me.txtCustomerAddress.Height = 0.2!
        Me.txtCustomerCity.Name = "txtCustomerCity"
        Me.txtCustomerCity.Left = 5.00!
        Me.txtCustomerCity.Top = 1.10!
        Me.txtCustomerCity.Width = 2.40!
        Me.txtCustomerCity.Height = 0.2!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Left = 0.00!
        Me.txtDate.Top = 1.32!
        Me.txtDate.Width = 2.40!
        Me.txtDate.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 2.50!
        Me.txtRemarks.Top = 1.32!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.lineBottom.Name = "lineBottom"
        Me.lineBottom.X1 = 5.00!
        Me.lineBottom.X2 = 7.40!
        Me.lineBottom.Y1 = 1.42!
        Me.lineBottom.Y2 = 1.42!
        Me.lineBottom.Left = 5.00!
        Me.lineBottom.Top = 1.32!
        Me.lineBottom.Width = 2.40!
        Me.lineBottom.Height = 0.2!
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Left = 0.00!
        Me.lblRemarks.Top = 1.54!
        Me.lblRemarks.Width = 2.40!
        Me.lblRemarks.Height = 0.2!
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
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Left = 2.50!
        Me.TextBox10.Top = 2.20!
        Me.TextBox10.Width = 2.40!
        Me.TextBox10.Height = 0.2!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Left = 5.00!
        Me.TextBox11.Top = 2.20!
        Me.TextBox11.Width = 2.40!
        Me.TextBox11.Height = 0.2!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Left = 0.00!
        Me.TextBox12.Top = 2.42!
        Me.TextBox12.Width = 2.40!
        Me.TextBox12.Height = 0.2!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Left = 2.50!
        Me.TextBox13.Top = 2.42!
        Me.TextBox13.Width = 2.40!
        Me.TextBox13.Height = 0.2!
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Left = 5.00!
        Me.TextBox14.Top = 2.42!
        Me.TextBox14.Width = 2.40!
        Me.TextBox14.Height = 0.2!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Left = 0.00!
        Me.TextBox15.Top = 2.64!
        Me.TextBox15.Width = 2.40!
        Me.TextBox15.Height = 0.2!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Left = 2.50!
        Me.TextBox16.Top = 2.64!
        Me.TextBox16.Width = 2.40!
        Me.TextBox16.Height = 0.2!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Left = 5.00!
        Me.TextBox17.Top = 2.64!
        Me.TextBox17.Width = 2.40!
        Me.TextBox17.Height = 0.2!
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Left = 0.00!
        Me.TextBox18.Top = 2.86!
        Me.TextBox18.Width = 2.40!
        Me.TextBox18.Height = 0.2!
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Left = 2.50!
        Me.TextBox19.Top = 2.86!
        Me.TextBox19.Width = 2.40!
        Me.TextBox19.Height = 0.2!
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Left = 5.00!
        Me.TextBox20.Top = 2.86!
        Me.TextBox20.Width = 2.40!
        Me.TextBox20.Height = 0.2!
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Left = 0.00!
        Me.TextBox21.Top = 3.08!
        Me.TextBox21.Width = 2.40!
        Me.TextBox21.Height = 0.2!
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Left = 2.50!
        Me.TextBox22.Top = 3.08!
        Me.TextBox22.Width = 2.40!
        Me.TextBox22.Height = 0.2!
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Left = 5.00!
        Me.TextBox23.Top = 3.08!
        Me.TextBox23.Width = 2.40!
        Me.TextBox23.Height = 0.2!
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Left = 0.00!
        Me.TextBox24.Top = 3.30!
        Me.TextBox24.Width = 2.40!
        Me.TextBox24.Height = 0.2!
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Left = 2.50!
        Me.TextBox31.Top = 3.30!
        Me.TextBox31.Width = 2.40!
        Me.TextBox31.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox25, Me.TextBox26, Me.TextBox27, Me.TextBox32, Me.TextBox28, Me.TextBox29, Me.TextBox30})
        Me.Detail1.Height = 0.66!
        Me.Detail1.Name = "Detail1"
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Left = 0.00!
        Me.TextBox25.Top = 0.00!
        Me.TextBox25.Width = 2.40!
        Me.TextBox25.Height = 0.2!
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Left = 2.50!
        Me.TextBox26.Top = 0.00!
        Me.TextBox26.Width = 2.40!
        Me.TextBox26.Height = 0.2!
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Left = 5.00!
        Me.TextBox27.Top = 0.00!
        Me.TextBox27.Width = 2.40!
        Me.TextBox27.Height = 0.2!
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Left = 0.00!
        Me.TextBox32.Top = 0.22!
        Me.TextBox32.Width = 2.40!
        Me.TextBox32.Height = 0.2!
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Left = 2.50!
        Me.TextBox28.Top = 0.22!
        Me.TextBox28.Width = 2.40!
        Me.TextBox28.Height = 0.2!
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Left = 5.00!
        Me.TextBox29.Top = 0.22!
        Me.TextBox29.Width = 2.40!
        Me.TextBox29.Height = 0.2!
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Left = 0.00!
        Me.TextBox30.Top = 0.44!
        Me.TextBox30.Width = 2.40!
        Me.TextBox30.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNumber, Me.txtSubtotal, Me.txtIRRetention, Me.txtNetAmount, Me.txtIVARetention, Me.txtMunicipalRetention, Me.txtTotalPaid, Me.txtAmountInWords, Me.txtNotes, Me.txtConcept, Me.lblIRRate, Me.lblMark1, Me.lblMark2, Me.lblMark3, Me.lblMark4, Me.txtReference, Me.picLogo, Me.picSeal, Me.lblTaxId, Me.lblPhone, Me.lblPrintDate, Me.lblCompanyName, Me.lblReceivedFrom, Me.txtCustomer, Me.lblPaymentDate, Me.txtBank, Me.txtAccount, Me.lblBank, Me.lblAccount})
        Me.PageFooter1.Height = 2.20!
        Me.PageFooter1.Name = "PageFooter1"
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Left = 0.00!
        Me.txtNumber.Top = 0.00!
        Me.txtNumber.Width = 2.40!
        Me.txtNumber.Height = 0.2!
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Left = 2.50!
        Me.txtSubtotal.Top = 0.00!
        Me.txtSubtotal.Width = 2.40!
        Me.txtSubtotal.Height = 0.2!
        Me.txtIRRetention.Name = "txtIRRetention"
        Me.txtIRRetention.Left = 5.00!
        Me.txtIRRetention.Top = 0.00!
        Me.txtIRRetention.Width = 2.40!
        Me.txtIRRetention.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 0.00!
        Me.txtNetAmount.Top = 0.22!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtIVARetention.Name = "txtIVARetention"
        Me.txtIVARetention.Left = 2.50!
        Me.txtIVARetention.Top = 0.22!
        Me.txtIVARetention.Width = 2.40!
        Me.txtIVARetention.Height = 0.2!
        Me.txtMunicipalRetention.Name = "txtMunicipalRetention"
        Me.txtMunicipalRetention.Left = 5.00!
        Me.txtMunicipalRetention.Top = 0.22!
        Me.txtMunicipalRetention.Width = 2.40!
        Me.txtMunicipalRetention.Height = 0.2!
        Me.txtTotalPaid.Name = "txtTotalPaid"
        Me.txtTotalPaid.Left = 0.00!
        Me.txtTotalPaid.Top = 0.44!
        Me.txtTotalPaid.Width = 2.40!
        Me.txtTotalPaid.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 2.50!
        Me.txtAmountInWords.Top = 0.44!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Left = 5.00!
        Me.txtNotes.Top = 0.44!
        Me.txtNotes.Width = 2.40!
        Me.txtNotes.Height = 0.2!
        Me.txtConcept.Name = "txtConcept"
        Me.txtConcept.Left = 0.00!
        Me.txtConcept.Top = 0.66!
        Me.txtConcept.Width = 2.40!
        Me.txtConcept.Height = 0.2!
        Me.lblIRRate.Name = "lblIRRate"
        Me.lblIRRate.Left = 2.50!
        Me.lblIRRate.Top = 0.66!
        Me.lblIRRate.Width = 2.40!
        Me.lblIRRate.Height = 0.2!
        Me.lblMark1.Name = "lblMark1"
        Me.lblMark1.Left = 5.00!
        Me.lblMark1.Top = 0.66!
        Me.lblMark1.Width = 2.40!
        Me.lblMark1.Height = 0.2!
        Me.lblMark2.Name = "lblMark2"
        Me.lblMark2.Left = 0.00!
        Me.lblMark2.Top = 0.88!
        Me.lblMark2.Width = 2.40!
        Me.lblMark2.Height = 0.2!
        Me.lblMark3.Name = "lblMark3"
        Me.lblMark3.Left = 2.50!
        Me.lblMark3.Top = 0.88!
        Me.lblMark3.Width = 2.40!
        Me.lblMark3.Height = 0.2!
        Me.lblMark4.Name = "lblMark4"
        Me.lblMark4.Left = 5.00!
        Me.lblMark4.Top = 0.88!
        Me.lblMark4.Width = 2.40!
        Me.lblMark4.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 0.00!
        Me.txtReference.Top = 1.10!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 2.50!
        Me.picLogo.Top = 1.10!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.picSeal.Name = "picSeal"
        Me.picSeal.Left = 5.00!
        Me.picSeal.Top = 1.10!
        Me.picSeal.Width = 2.40!
        Me.picSeal.Height = 0.2!
        Me.lblTaxId.Name = "lblTaxId"
        Me.lblTaxId.Left = 0.00!
        Me.lblTaxId.Top = 1.32!
        Me.lblTaxId.Width = 2.40!
        Me.lblTaxId.Height = 0.2!
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Left = 2.50!
        Me.lblPhone.Top = 1.32!
        Me.lblPhone.Width = 2.40!
        Me.lblPhone.Height = 0.2!
        Me.lblPrintDate.Name = "lblPrintDate"
        Me.lblPrintDate.Left = 5.00!
        Me.lblPrintDate.Top = 1.32!
        Me.lblPrintDate.Width = 2.40!
        Me.lblPrintDate.Height = 0.2!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Left = 0.00!
        Me.lblCompanyName.Top = 1.54!
        Me.lblCompanyName.Width = 2.40!
        Me.lblCompanyName.Height = 0.2!
        Me.lblReceivedFrom.Name = "lblReceivedFrom"
        Me.lblReceivedFrom.Left = 2.50!
        Me.lblReceivedFrom.Top = 1.54!
        Me.lblReceivedFrom.Width = 2.40!
        Me.lblReceivedFrom.Height = 0.2!
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Left = 5.00!
        Me.txtCustomer.Top = 1.54!
        Me.txtCustomer.Width = 2.40!
        Me.txtCustomer.Height = 0.2!
        Me.lblPaymentDate.Name = "lblPaymentDate"
        Me.lblPaymentDate.Left = 0.00!
        Me.lblPaymentDate.Top = 1.76!
        Me.lblPaymentDate.Width = 2.40!
        Me.lblPaymentDate.Height = 0.2!
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Left = 2.50!
        Me.txtBank.Top = 1.76!
        Me.txtBank.Width = 2.40!
        Me.txtBank.Height = 0.2!
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Left = 5.00!
        Me.txtAccount.Top = 1.76!
        Me.txtAccount.Width = 2.40!
        Me.txtAccount.Height = 0.2!
        Me.lblBank.Name = "lblBank"
        Me.lblBank.Left = 0.00!
        Me.lblBank.Top = 1.98!
        Me.lblBank.Width = 2.40!
        Me.lblBank.Height = 0.2!
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Left = 2.50!
        Me.lblAccount.Top = 1.98!
        Me.lblAccount.Width = 2.40!
        Me.lblAccount.Height = 0.2!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
