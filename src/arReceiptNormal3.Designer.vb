Partial Public Class arReceiptNormal3
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " ActiveReports Designer generated code "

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
    Private WithEvents ReceiptLine1 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptTextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel24 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine2 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel25 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLine3 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLine4 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel26 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel27 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel28 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel29 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLine5 As DataDynamics.ActiveReports.Line
    Private WithEvents ReceiptLabel30 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptLabel31 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptBarcode1 As DataDynamics.ActiveReports.Barcode
    Private WithEvents ReceiptLabel32 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel33 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptLabel34 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptTextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReceiptShape1 As DataDynamics.ActiveReports.Shape
    Private WithEvents ReceiptLabel35 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptPicture2 As DataDynamics.ActiveReports.Picture
#End Region
    Friend WithEvents TxtField1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtField3 As DataDynamics.ActiveReports.TextBox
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
    Friend WithEvents TxtFooterNote As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSN As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReceiptNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDeposit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInsurance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountPaid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblCaption As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents barInvoiceNumber As DataDynamics.ActiveReports.Barcode
    Friend WithEvents txtClientCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblClientTaxId As DataDynamics.ActiveReports.Label
    Friend WithEvents txtClientTaxId As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblInvoiceDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCompanyPhone As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderBand = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailBand = New DataDynamics.ActiveReports.Detail()
        Me.PageFooterBand = New DataDynamics.ActiveReports.PageFooter()
        Me.TxtNetTotal = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField1 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField2 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtField3 = New DataDynamics.ActiveReports.TextBox()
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
        Me.TxtFooterNote = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtReceiptNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox()
        Me.txtDeposit = New DataDynamics.ActiveReports.TextBox()
        Me.txtInsurance = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountPaid = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.lblCaption = New DataDynamics.ActiveReports.Label()
        Me.lblPaymentDate = New DataDynamics.ActiveReports.Label()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyTaxId = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNumber = New DataDynamics.ActiveReports.TextBox()
        Me.barInvoiceNumber = New DataDynamics.ActiveReports.Barcode()
        Me.txtClientCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientName = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientAddress = New DataDynamics.ActiveReports.TextBox()
        Me.lblClientTaxId = New DataDynamics.ActiveReports.Label()
        Me.txtClientTaxId = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientCity = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceDate = New DataDynamics.ActiveReports.TextBox()
        Me.lblInvoiceDate = New DataDynamics.ActiveReports.Label()
        Me.txtCompanyPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtSN = New DataDynamics.ActiveReports.TextBox()
        Me.txtItem = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtRate = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TxtNetTotal, Me.TxtField1, Me.TxtField2, Me.TxtField3, Me.TxtField4, Me.TxtField5, Me.TxtField6, Me.TxtField7, Me.TxtField8, Me.TxtField9, Me.TxtField10, Me.TxtField11, Me.TxtField12, Me.TxtField13, Me.TxtField14, Me.TxtField15, Me.TxtField16, Me.TxtField17, Me.TxtField18, Me.TxtField19, Me.TxtFooterNote, Me.txtDiscount, Me.txtReceiptNo, Me.txtTotalAmount, Me.txtBalance, Me.txtDeposit, Me.txtInsurance, Me.txtAmountPaid, Me.txtAmountInWords, Me.txtRemarks, Me.picLogo, Me.lblCaption, Me.lblPaymentDate, Me.txtCompanyName, Me.txtCompanyAddress, Me.txtCompanyTaxId, Me.txtInvoiceNumber, Me.barInvoiceNumber, Me.txtClientCode, Me.txtClientName, Me.txtClientAddress, Me.lblClientTaxId, Me.txtClientTaxId, Me.txtClientCity, Me.txtClientPhone, Me.txtInvoiceDate, Me.lblInvoiceDate, Me.txtCompanyPhone})
        Me.PageHeaderBand.Height = 4.00!
        Me.PageHeaderBand.Name = "PageHeaderBand"
        Me.TxtNetTotal.Name = "TxtNetTotal"
        Me.TxtNetTotal.Left = 0.00!
        Me.TxtNetTotal.Top = 0.00!
        Me.TxtNetTotal.Width = 2.40!
        Me.TxtNetTotal.Height = 0.20!
        Me.TxtField1.Name = "TxtField1"
        Me.TxtField1.Left = 2.50!
        Me.TxtField1.Top = 0.00!
        Me.TxtField1.Width = 2.40!
        Me.TxtField1.Height = 0.20!
        Me.TxtField2.Name = "TxtField2"
        Me.TxtField2.Left = 5.00!
        Me.TxtField2.Top = 0.00!
        Me.TxtField2.Width = 2.40!
        Me.TxtField2.Height = 0.20!
        Me.TxtField3.Name = "TxtField3"
        Me.TxtField3.Left = 0.00!
        Me.TxtField3.Top = 0.25!
        Me.TxtField3.Width = 2.40!
        Me.TxtField3.Height = 0.20!
        Me.TxtField4.Name = "TxtField4"
        Me.TxtField4.Left = 2.50!
        Me.TxtField4.Top = 0.25!
        Me.TxtField4.Width = 2.40!
        Me.TxtField4.Height = 0.20!
        Me.TxtField5.Name = "TxtField5"
        Me.TxtField5.Left = 5.00!
        Me.TxtField5.Top = 0.25!
        Me.TxtField5.Width = 2.40!
        Me.TxtField5.Height = 0.20!
        Me.TxtField6.Name = "TxtField6"
        Me.TxtField6.Left = 0.00!
        Me.TxtField6.Top = 0.50!
        Me.TxtField6.Width = 2.40!
        Me.TxtField6.Height = 0.20!
        Me.TxtField7.Name = "TxtField7"
        Me.TxtField7.Left = 2.50!
        Me.TxtField7.Top = 0.50!
        Me.TxtField7.Width = 2.40!
        Me.TxtField7.Height = 0.20!
        Me.TxtField8.Name = "TxtField8"
        Me.TxtField8.Left = 5.00!
        Me.TxtField8.Top = 0.50!
        Me.TxtField8.Width = 2.40!
        Me.TxtField8.Height = 0.20!
        Me.TxtField9.Name = "TxtField9"
        Me.TxtField9.Left = 0.00!
        Me.TxtField9.Top = 0.75!
        Me.TxtField9.Width = 2.40!
        Me.TxtField9.Height = 0.20!
        Me.TxtField10.Name = "TxtField10"
        Me.TxtField10.Left = 2.50!
        Me.TxtField10.Top = 0.75!
        Me.TxtField10.Width = 2.40!
        Me.TxtField10.Height = 0.20!
        Me.TxtField11.Name = "TxtField11"
        Me.TxtField11.Left = 5.00!
        Me.TxtField11.Top = 0.75!
        Me.TxtField11.Width = 2.40!
        Me.TxtField11.Height = 0.20!
        Me.TxtField12.Name = "TxtField12"
        Me.TxtField12.Left = 0.00!
        Me.TxtField12.Top = 1.00!
        Me.TxtField12.Width = 2.40!
        Me.TxtField12.Height = 0.20!
        Me.TxtField13.Name = "TxtField13"
        Me.TxtField13.Left = 2.50!
        Me.TxtField13.Top = 1.00!
        Me.TxtField13.Width = 2.40!
        Me.TxtField13.Height = 0.20!
        Me.TxtField14.Name = "TxtField14"
        Me.TxtField14.Left = 5.00!
        Me.TxtField14.Top = 1.00!
        Me.TxtField14.Width = 2.40!
        Me.TxtField14.Height = 0.20!
        Me.TxtField15.Name = "TxtField15"
        Me.TxtField15.Left = 0.00!
        Me.TxtField15.Top = 1.25!
        Me.TxtField15.Width = 2.40!
        Me.TxtField15.Height = 0.20!
        Me.TxtField16.Name = "TxtField16"
        Me.TxtField16.Left = 2.50!
        Me.TxtField16.Top = 1.25!
        Me.TxtField16.Width = 2.40!
        Me.TxtField16.Height = 0.20!
        Me.TxtField17.Name = "TxtField17"
        Me.TxtField17.Left = 5.00!
        Me.TxtField17.Top = 1.25!
        Me.TxtField17.Width = 2.40!
        Me.TxtField17.Height = 0.20!
        Me.TxtField18.Name = "TxtField18"
        Me.TxtField18.Left = 0.00!
        Me.TxtField18.Top = 1.50!
        Me.TxtField18.Width = 2.40!
        Me.TxtField18.Height = 0.20!
        Me.TxtField19.Name = "TxtField19"
        Me.TxtField19.Left = 2.50!
        Me.TxtField19.Top = 1.50!
        Me.TxtField19.Width = 2.40!
        Me.TxtField19.Height = 0.20!
        Me.TxtFooterNote.Name = "TxtFooterNote"
        Me.TxtFooterNote.Left = 5.00!
        Me.TxtFooterNote.Top = 1.50!
        Me.TxtFooterNote.Width = 2.40!
        Me.TxtFooterNote.Height = 0.20!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 1.75!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.20!
        Me.txtReceiptNo.Name = "txtReceiptNo"
        Me.txtReceiptNo.Left = 2.50!
        Me.txtReceiptNo.Top = 1.75!
        Me.txtReceiptNo.Width = 2.40!
        Me.txtReceiptNo.Height = 0.20!
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Left = 5.00!
        Me.txtTotalAmount.Top = 1.75!
        Me.txtTotalAmount.Width = 2.40!
        Me.txtTotalAmount.Height = 0.20!
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.Left = 0.00!
        Me.txtBalance.Top = 2.00!
        Me.txtBalance.Width = 2.40!
        Me.txtBalance.Height = 0.20!
        Me.txtDeposit.Name = "txtDeposit"
        Me.txtDeposit.Left = 2.50!
        Me.txtDeposit.Top = 2.00!
        Me.txtDeposit.Width = 2.40!
        Me.txtDeposit.Height = 0.20!
        Me.txtInsurance.Name = "txtInsurance"
        Me.txtInsurance.Left = 5.00!
        Me.txtInsurance.Top = 2.00!
        Me.txtInsurance.Width = 2.40!
        Me.txtInsurance.Height = 0.20!
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.Left = 0.00!
        Me.txtAmountPaid.Top = 2.25!
        Me.txtAmountPaid.Width = 2.40!
        Me.txtAmountPaid.Height = 0.20!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 2.50!
        Me.txtAmountInWords.Top = 2.25!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.20!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 5.00!
        Me.txtRemarks.Top = 2.25!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.20!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 2.50!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.20!
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Left = 2.50!
        Me.lblCaption.Top = 2.50!
        Me.lblCaption.Width = 2.40!
        Me.lblCaption.Height = 0.20!
        Me.lblPaymentDate.Name = "lblPaymentDate"
        Me.lblPaymentDate.Left = 5.00!
        Me.lblPaymentDate.Top = 2.50!
        Me.lblPaymentDate.Width = 2.40!
        Me.lblPaymentDate.Height = 0.20!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 0.00!
        Me.txtCompanyName.Top = 2.75!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.20!
        Me.txtCompanyAddress.Name = "txtCompanyAddress"
        Me.txtCompanyAddress.Left = 2.50!
        Me.txtCompanyAddress.Top = 2.75!
        Me.txtCompanyAddress.Width = 2.40!
        Me.txtCompanyAddress.Height = 0.20!
        Me.txtCompanyTaxId.Name = "txtCompanyTaxId"
        Me.txtCompanyTaxId.Left = 5.00!
        Me.txtCompanyTaxId.Top = 2.75!
        Me.txtCompanyTaxId.Width = 2.40!
        Me.txtCompanyTaxId.Height = 0.20!
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Left = 0.00!
        Me.txtInvoiceNumber.Top = 3.00!
        Me.txtInvoiceNumber.Width = 2.40!
        Me.txtInvoiceNumber.Height = 0.20!
        Me.barInvoiceNumber.Name = "barInvoiceNumber"
        Me.barInvoiceNumber.Left = 2.50!
        Me.barInvoiceNumber.Top = 3.00!
        Me.barInvoiceNumber.Width = 2.40!
        Me.barInvoiceNumber.Height = 0.20!
        Me.txtClientCode.Name = "txtClientCode"
        Me.txtClientCode.Left = 5.00!
        Me.txtClientCode.Top = 3.00!
        Me.txtClientCode.Width = 2.40!
        Me.txtClientCode.Height = 0.20!
        Me.txtClientName.Name = "txtClientName"
        Me.txtClientName.Left = 0.00!
        Me.txtClientName.Top = 3.25!
        Me.txtClientName.Width = 2.40!
        Me.txtClientName.Height = 0.20!
        Me.txtClientAddress.Name = "txtClientAddress"
        Me.txtClientAddress.Left = 2.50!
        Me.txtClientAddress.Top = 3.25!
        Me.txtClientAddress.Width = 2.40!
        Me.txtClientAddress.Height = 0.20!
        Me.lblClientTaxId.Name = "lblClientTaxId"
        Me.lblClientTaxId.Left = 5.00!
        Me.lblClientTaxId.Top = 3.25!
        Me.lblClientTaxId.Width = 2.40!
        Me.lblClientTaxId.Height = 0.20!
        Me.txtClientTaxId.Name = "txtClientTaxId"
        Me.txtClientTaxId.Left = 0.00!
        Me.txtClientTaxId.Top = 3.50!
        Me.txtClientTaxId.Width = 2.40!
        Me.txtClientTaxId.Height = 0.20!
        Me.txtClientCity.Name = "txtClientCity"
        Me.txtClientCity.Left = 2.50!
        Me.txtClientCity.Top = 3.50!
        Me.txtClientCity.Width = 2.40!
        Me.txtClientCity.Height = 0.20!
        Me.txtClientPhone.Name = "txtClientPhone"
        Me.txtClientPhone.Left = 5.00!
        Me.txtClientPhone.Top = 3.50!
        Me.txtClientPhone.Width = 2.40!
        Me.txtClientPhone.Height = 0.20!
        Me.txtInvoiceDate.Name = "txtInvoiceDate"
        Me.txtInvoiceDate.Left = 0.00!
        Me.txtInvoiceDate.Top = 3.75!
        Me.txtInvoiceDate.Width = 2.40!
        Me.txtInvoiceDate.Height = 0.20!
        Me.lblInvoiceDate.Name = "lblInvoiceDate"
        Me.lblInvoiceDate.Left = 2.50!
        Me.lblInvoiceDate.Top = 3.75!
        Me.lblInvoiceDate.Width = 2.40!
        Me.lblInvoiceDate.Height = 0.20!
        Me.txtCompanyPhone.Name = "txtCompanyPhone"
        Me.txtCompanyPhone.Left = 5.00!
        Me.txtCompanyPhone.Top = 3.75!
        Me.txtCompanyPhone.Width = 2.40!
        Me.txtCompanyPhone.Height = 0.20!
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSN, Me.txtItem, Me.txtQuantity, Me.txtUnit, Me.txtRate, Me.txtAmount})
        Me.DetailBand.Height = 0.50!
        Me.DetailBand.Name = "DetailBand"
        Me.txtSN.Name = "txtSN"
        Me.txtSN.Left = 0.00!
        Me.txtSN.Top = 0.00!
        Me.txtSN.Width = 2.40!
        Me.txtSN.Height = 0.20!
        Me.txtItem.Name = "txtItem"
        Me.txtItem.Left = 2.50!
        Me.txtItem.Top = 0.00!
        Me.txtItem.Width = 2.40!
        Me.txtItem.Height = 0.20!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 5.00!
        Me.txtQuantity.Top = 0.00!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.20!
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 0.00!
        Me.txtUnit.Top = 0.25!
        Me.txtUnit.Width = 2.40!
        Me.txtUnit.Height = 0.20!
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Left = 2.50!
        Me.txtRate.Top = 0.25!
        Me.txtRate.Width = 2.40!
        Me.txtRate.Height = 0.20!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 5.00!
        Me.txtAmount.Top = 0.25!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.20!
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Height = 0.25!
        Me.PageFooterBand.Name = "PageFooterBand"
        Me.txtPaymentInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeaderTitle = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeaderBand: the controls that the code fills
        '
        Me.PageHeaderBand.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtPaymentInfo, Me.txtHeaderTitle})
        Me.PageHeaderBand.Height = 4.25!
        Me.txtPaymentInfo.Name = "txtPaymentInfo"
        Me.txtPaymentInfo.Left = 0.00!
        Me.txtPaymentInfo.Top = 4.00!
        Me.txtPaymentInfo.Width = 2.40!
        Me.txtPaymentInfo.Height = 0.20!
        Me.txtHeaderTitle.Name = "txtHeaderTitle"
        Me.txtHeaderTitle.Left = 2.50!
        Me.txtHeaderTitle.Top = 4.00!
        Me.txtHeaderTitle.Width = 2.40!
        Me.txtHeaderTitle.Height = 0.20!
        Me.Sections.Add(Me.PageHeaderBand)
        Me.Sections.Add(Me.DetailBand)
        Me.Sections.Add(Me.PageFooterBand)
    End Sub
    Friend WithEvents txtPaymentInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtHeaderTitle As DataDynamics.ActiveReports.TextBox
End Class
