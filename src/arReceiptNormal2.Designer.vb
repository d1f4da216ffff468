Partial Public Class arReceiptNormal2
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents TextBox01 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox02 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox03 As DataDynamics.ActiveReports.TextBox
    Private WithEvents LogoPicture As DataDynamics.ActiveReports.Picture
    Private WithEvents Label01 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox04 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox05 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox06 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox07 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox08 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox09 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label02 As DataDynamics.ActiveReports.Label
    Private WithEvents Label03 As DataDynamics.ActiveReports.Label
    Private WithEvents Label04 As DataDynamics.ActiveReports.Label
    Private WithEvents Label05 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label06 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label07 As DataDynamics.ActiveReports.Label
    Private WithEvents Label08 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label09 As DataDynamics.ActiveReports.Label
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label11 As DataDynamics.ActiveReports.Label
    Private WithEvents Label12 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Private WithEvents Label16 As DataDynamics.ActiveReports.Label
    Private WithEvents Label17 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label18 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label19 As DataDynamics.ActiveReports.Label
    Private WithEvents Label20 As DataDynamics.ActiveReports.Label
    Private WithEvents Label21 As DataDynamics.ActiveReports.Label
    Private WithEvents Label22 As DataDynamics.ActiveReports.Label
    Private WithEvents Label23 As DataDynamics.ActiveReports.Label
    Private WithEvents Label24 As DataDynamics.ActiveReports.Label
    Private WithEvents Label25 As DataDynamics.ActiveReports.Label
    Private WithEvents SeparatorLine01 As DataDynamics.ActiveReports.Line
    Private WithEvents TextBox17 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label26 As DataDynamics.ActiveReports.Label
    Private WithEvents SeparatorLine02 As DataDynamics.ActiveReports.Line
    Private WithEvents Label27 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox18 As DataDynamics.ActiveReports.TextBox
    Private WithEvents SeparatorLine03 As DataDynamics.ActiveReports.Line
    Private WithEvents SeparatorLine04 As DataDynamics.ActiveReports.Line
    Private WithEvents Label28 As DataDynamics.ActiveReports.Label
    Private WithEvents Label292 As DataDynamics.ActiveReports.Label
    Private WithEvents Label30 As DataDynamics.ActiveReports.Label
    Private WithEvents Label31 As DataDynamics.ActiveReports.Label
    Private WithEvents SeparatorLine05 As DataDynamics.ActiveReports.Line
    Private WithEvents Label32 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox19 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label33 As DataDynamics.ActiveReports.Label
    Private WithEvents ReceiptBarcode As DataDynamics.ActiveReports.Barcode
    Private WithEvents Label34 As DataDynamics.ActiveReports.Label
    Private WithEvents Label35 As DataDynamics.ActiveReports.Label
    Private WithEvents Label36 As DataDynamics.ActiveReports.Label
    Private WithEvents TextBox20 As DataDynamics.ActiveReports.TextBox
    Private WithEvents FrameShape As DataDynamics.ActiveReports.Shape
    Friend WithEvents TxtDetail01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail09 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TxtDetail19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQuantity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnitPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblRuppeReceipt As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTax1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTax1M As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTax2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTax2M As DataDynamics.ActiveReports.Label
    Friend WithEvents txItemName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents tbxPONo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents tbxCustomerName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txCustomerAddressLine1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txCustomerAddressLine2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents tbxCustomerGSTNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txGSTNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblcustomerGstNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGstNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCopy As DataDynamics.ActiveReports.Label
    Friend WithEvents txTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txAmtInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCash As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCashPayment As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCheque As DataDynamics.ActiveReports.Label
    Friend WithEvents lblChequeno As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCredit As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCreditAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents txSupplierName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txSupplierAddressLine1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txSupplierAddressLine2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCreditInclusive As DataDynamics.ActiveReports.Label
    Friend WithEvents lnFooter As DataDynamics.ActiveReports.Line
    Friend WithEvents txText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txComapnyname As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txAddInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txSupplierAddressLine3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txInWordLine1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lnDetails As DataDynamics.ActiveReports.Line
    Friend WithEvents lnDTD As DataDynamics.ActiveReports.Line
    Friend WithEvents txFooter As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txTitle As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents pbMireRo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblVIN As DataDynamics.ActiveReports.Label
    Friend WithEvents tbxVINValues As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblWayBill As DataDynamics.ActiveReports.Label
    Friend WithEvents tbxWayBillNoValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBiltyDate As DataDynamics.ActiveReports.Label
    Friend WithEvents tbxBiltyDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBiltyNo As DataDynamics.ActiveReports.Label
    Friend WithEvents tbxBiltyNoValue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblPaymentTerm As DataDynamics.ActiveReports.Label
    Friend WithEvents lblMixCash As DataDynamics.ActiveReports.Label
    Friend WithEvents tbxCashPayment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblMixCheque As DataDynamics.ActiveReports.Label
    Friend WithEvents tbxcheque As DataDynamics.ActiveReports.TextBox
    Friend WithEvents tbxAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents tblInvoiceDetails As DataDynamics.ActiveReports.Table

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeaderSection = New DataDynamics.ActiveReports.PageHeader()
        Me.DetailSection = New DataDynamics.ActiveReports.Detail()
        Me.PageFooterSection = New DataDynamics.ActiveReports.PageFooter()
        Me.LblHeaderInvoice = New DataDynamics.ActiveReports.Label()
        Me.TxtNetTotal = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail01 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail02 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail03 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail04 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail05 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail06 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail07 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail08 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail09 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail10 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail11 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail12 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail13 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail14 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail15 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail16 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail17 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail18 = New DataDynamics.ActiveReports.TextBox()
        Me.TxtDetail19 = New DataDynamics.ActiveReports.TextBox()
        Me.lblRuppeReceipt = New DataDynamics.ActiveReports.Label()
        Me.lblTax1 = New DataDynamics.ActiveReports.Label()
        Me.lblTax1M = New DataDynamics.ActiveReports.Label()
        Me.lblTax2 = New DataDynamics.ActiveReports.Label()
        Me.lblTax2M = New DataDynamics.ActiveReports.Label()
        Me.txItemName = New DataDynamics.ActiveReports.TextBox()
        Me.tbxPONo = New DataDynamics.ActiveReports.TextBox()
        Me.tbxCustomerName = New DataDynamics.ActiveReports.TextBox()
        Me.txCustomerAddressLine1 = New DataDynamics.ActiveReports.TextBox()
        Me.txCustomerAddressLine2 = New DataDynamics.ActiveReports.TextBox()
        Me.txNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txDate = New DataDynamics.ActiveReports.TextBox()
        Me.txAmount = New DataDynamics.ActiveReports.TextBox()
        Me.tbxCustomerGSTNo = New DataDynamics.ActiveReports.TextBox()
        Me.txGSTNo = New DataDynamics.ActiveReports.TextBox()
        Me.lblcustomerGstNo = New DataDynamics.ActiveReports.Label()
        Me.lblGstNo = New DataDynamics.ActiveReports.Label()
        Me.lblCopy = New DataDynamics.ActiveReports.Label()
        Me.txTotalAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txAmtInWords = New DataDynamics.ActiveReports.TextBox()
        Me.lblCash = New DataDynamics.ActiveReports.Label()
        Me.lblCashPayment = New DataDynamics.ActiveReports.Label()
        Me.lblCheque = New DataDynamics.ActiveReports.Label()
        Me.lblChequeno = New DataDynamics.ActiveReports.Label()
        Me.lblCredit = New DataDynamics.ActiveReports.Label()
        Me.lblCreditAmount = New DataDynamics.ActiveReports.Label()
        Me.txSupplierName = New DataDynamics.ActiveReports.TextBox()
        Me.txSupplierAddressLine1 = New DataDynamics.ActiveReports.TextBox()
        Me.txSupplierAddressLine2 = New DataDynamics.ActiveReports.TextBox()
        Me.lblCreditInclusive = New DataDynamics.ActiveReports.Label()
        Me.lnFooter = New DataDynamics.ActiveReports.Line()
        Me.txText = New DataDynamics.ActiveReports.TextBox()
        Me.txComapnyname = New DataDynamics.ActiveReports.TextBox()
        Me.txAddInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txSupplierAddressLine3 = New DataDynamics.ActiveReports.TextBox()
        Me.txInWordLine1 = New DataDynamics.ActiveReports.TextBox()
        Me.lnDetails = New DataDynamics.ActiveReports.Line()
        Me.lnDTD = New DataDynamics.ActiveReports.Line()
        Me.txFooter = New DataDynamics.ActiveReports.TextBox()
        Me.txTitle = New DataDynamics.ActiveReports.TextBox()
        Me.lblTitle = New DataDynamics.ActiveReports.Label()
        Me.pbMireRo = New DataDynamics.ActiveReports.Picture()
        Me.lblVIN = New DataDynamics.ActiveReports.Label()
        Me.tbxVINValues = New DataDynamics.ActiveReports.TextBox()
        Me.lblWayBill = New DataDynamics.ActiveReports.Label()
        Me.tbxWayBillNoValue = New DataDynamics.ActiveReports.TextBox()
        Me.lblBiltyDate = New DataDynamics.ActiveReports.Label()
        Me.tbxBiltyDate = New DataDynamics.ActiveReports.TextBox()
        Me.lblBiltyNo = New DataDynamics.ActiveReports.Label()
        Me.tbxBiltyNoValue = New DataDynamics.ActiveReports.TextBox()
        Me.lblPaymentTerm = New DataDynamics.ActiveReports.Label()
        Me.lblMixCash = New DataDynamics.ActiveReports.Label()
        Me.tbxCashPayment = New DataDynamics.ActiveReports.TextBox()
        Me.lblMixCheque = New DataDynamics.ActiveReports.Label()
        Me.tbxcheque = New DataDynamics.ActiveReports.TextBox()
        Me.tbxAmount = New DataDynamics.ActiveReports.TextBox()
        Me.tblInvoiceDetails = New DataDynamics.ActiveReports.Table()
        Me.txtLineNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnitPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeaderSection
        '
        Me.PageHeaderSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LblHeaderInvoice, Me.TxtNetTotal, Me.TxtDetail01, Me.TxtDetail02, Me.TxtDetail03, Me.TxtDetail04, Me.TxtDetail05, Me.TxtDetail06, Me.TxtDetail07, Me.TxtDetail08, Me.TxtDetail09, Me.TxtDetail10, Me.TxtDetail11, Me.TxtDetail12, Me.TxtDetail13, Me.TxtDetail14, Me.TxtDetail15, Me.TxtDetail16, Me.TxtDetail17, Me.TxtDetail18, Me.TxtDetail19, Me.lblRuppeReceipt, Me.lblTax1, Me.lblTax1M, Me.lblTax2, Me.lblTax2M, Me.txItemName, Me.tbxPONo, Me.tbxCustomerName, Me.txCustomerAddressLine1, Me.txCustomerAddressLine2, Me.txNumber, Me.txDate, Me.txAmount, Me.tbxCustomerGSTNo, Me.txGSTNo, Me.lblcustomerGstNo, Me.lblGstNo, Me.lblCopy, Me.txTotalAmount, Me.txAmtInWords, Me.lblCash, Me.lblCashPayment, Me.lblCheque, Me.lblChequeno, Me.lblCredit, Me.lblCreditAmount, Me.txSupplierName, Me.txSupplierAddressLine1, Me.txSupplierAddressLine2, Me.lblCreditInclusive, Me.lnFooter, Me.txText, Me.txComapnyname, Me.txAddInfo, Me.txSupplierAddressLine3, Me.txInWordLine1, Me.lnDetails, Me.lnDTD, Me.txFooter, Me.txTitle, Me.lblTitle, Me.pbMireRo, Me.lblVIN, Me.tbxVINValues, Me.lblWayBill, Me.tbxWayBillNoValue, Me.lblBiltyDate, Me.tbxBiltyDate, Me.lblBiltyNo, Me.tbxBiltyNoValue, Me.lblPaymentTerm, Me.lblMixCash, Me.tbxCashPayment, Me.lblMixCheque, Me.tbxcheque, Me.tbxAmount, Me.tblInvoiceDetails})
        Me.PageHeaderSection.Height = 7.75!
        Me.PageHeaderSection.Name = "PageHeaderSection"
        Me.LblHeaderInvoice.Name = "LblHeaderInvoice"
        Me.LblHeaderInvoice.Left = 0.00!
        Me.LblHeaderInvoice.Top = 0.00!
        Me.LblHeaderInvoice.Width = 2.40!
        Me.LblHeaderInvoice.Height = 0.20!
        Me.TxtNetTotal.Name = "TxtNetTotal"
        Me.TxtNetTotal.Left = 2.50!
        Me.TxtNetTotal.Top = 0.00!
        Me.TxtNetTotal.Width = 2.40!
        Me.TxtNetTotal.Height = 0.20!
        Me.TxtDetail01.Name = "TxtDetail01"
        Me.TxtDetail01.Left = 5.00!
        Me.TxtDetail01.Top = 0.00!
        Me.TxtDetail01.Width = 2.40!
        Me.TxtDetail01.Height = 0.20!
        Me.TxtDetail02.Name = "TxtDetail02"
        Me.TxtDetail02.Left = 0.00!
        Me.TxtDetail02.Top = 0.25!
        Me.TxtDetail02.Width = 2.40!
        Me.TxtDetail02.Height = 0.20!
        Me.TxtDetail03.Name = "TxtDetail03"
        Me.TxtDetail03.Left = 2.50!
        Me.TxtDetail03.Top = 0.25!
        Me.TxtDetail03.Width = 2.40!
        Me.TxtDetail03.Height = 0.20!
        Me.TxtDetail04.Name = "TxtDetail04"
        Me.TxtDetail04.Left = 5.00!
        Me.TxtDetail04.Top = 0.25!
        Me.TxtDetail04.Width = 2.40!
        Me.TxtDetail04.Height = 0.20!
        Me.TxtDetail05.Name = "TxtDetail05"
        Me.TxtDetail05.Left = 0.00!
        Me.TxtDetail05.Top = 0.50!
        Me.TxtDetail05.Width = 2.40!
        Me.TxtDetail05.Height = 0.20!
        Me.TxtDetail06.Name = "TxtDetail06"
        Me.TxtDetail06.Left = 2.50!
        Me.TxtDetail06.Top = 0.50!
        Me.TxtDetail06.Width = 2.40!
        Me.TxtDetail06.Height = 0.20!
        Me.TxtDetail07.Name = "TxtDetail07"
        Me.TxtDetail07.Left = 5.00!
        Me.TxtDetail07.Top = 0.50!
        Me.TxtDetail07.Width = 2.40!
        Me.TxtDetail07.Height = 0.20!
        Me.TxtDetail08.Name = "TxtDetail08"
        Me.TxtDetail08.Left = 0.00!
        Me.TxtDetail08.Top = 0.75!
        Me.TxtDetail08.Width = 2.40!
        Me.TxtDetail08.Height = 0.20!
        Me.TxtDetail09.Name = "TxtDetail09"
        Me.TxtDetail09.Left = 2.50!
        Me.TxtDetail09.Top = 0.75!
        Me.TxtDetail09.Width = 2.40!
        Me.TxtDetail09.Height = 0.20!
        Me.TxtDetail10.Name = "TxtDetail10"
        Me.TxtDetail10.Left = 5.00!
        Me.TxtDetail10.Top = 0.75!
        Me.TxtDetail10.Width = 2.40!
        Me.TxtDetail10.Height = 0.20!
        Me.TxtDetail11.Name = "TxtDetail11"
        Me.TxtDetail11.Left = 0.00!
        Me.TxtDetail11.Top = 1.00!
        Me.TxtDetail11.Width = 2.40!
        Me.TxtDetail11.Height = 0.20!
        Me.TxtDetail12.Name = "TxtDetail12"
        Me.TxtDetail12.Left = 2.50!
        Me.TxtDetail12.Top = 1.00!
        Me.TxtDetail12.Width = 2.40!
        Me.TxtDetail12.Height = 0.20!
        Me.TxtDetail13.Name = "TxtDetail13"
        Me.TxtDetail13.Left = 5.00!
        Me.TxtDetail13.Top = 1.00!
        Me.TxtDetail13.Width = 2.40!
        Me.TxtDetail13.Height = 0.20!
        Me.TxtDetail14.Name = "TxtDetail14"
        Me.TxtDetail14.Left = 0.00!
        Me.TxtDetail14.Top = 1.25!
        Me.TxtDetail14.Width = 2.40!
        Me.TxtDetail14.Height = 0.20!
        Me.TxtDetail15.Name = "TxtDetail15"
        Me.TxtDetail15.Left = 2.50!
        Me.TxtDetail15.Top = 1.25!
        Me.TxtDetail15.Width = 2.40!
        Me.TxtDetail15.Height = 0.20!
        Me.TxtDetail16.Name = "TxtDetail16"
        Me.TxtDetail16.Left = 5.00!
        Me.TxtDetail16.Top = 1.25!
        Me.TxtDetail16.Width = 2.40!
        Me.TxtDetail16.Height = 0.20!
        Me.TxtDetail17.Name = "TxtDetail17"
        Me.TxtDetail17.Left = 0.00!
        Me.TxtDetail17.Top = 1.50!
        Me.TxtDetail17.Width = 2.40!
        Me.TxtDetail17.Height = 0.20!
        Me.TxtDetail18.Name = "TxtDetail18"
        Me.TxtDetail18.Left = 2.50!
        Me.TxtDetail18.Top = 1.50!
        Me.TxtDetail18.Width = 2.40!
        Me.TxtDetail18.Height = 0.20!
        Me.TxtDetail19.Name = "TxtDetail19"
        Me.TxtDetail19.Left = 5.00!
        Me.TxtDetail19.Top = 1.50!
        Me.TxtDetail19.Width = 2.40!
        Me.TxtDetail19.Height = 0.20!
        Me.lblRuppeReceipt.Name = "lblRuppeReceipt"
        Me.lblRuppeReceipt.Left = 0.00!
        Me.lblRuppeReceipt.Top = 1.75!
        Me.lblRuppeReceipt.Width = 2.40!
        Me.lblRuppeReceipt.Height = 0.20!
        Me.lblTax1.Name = "lblTax1"
        Me.lblTax1.Left = 2.50!
        Me.lblTax1.Top = 1.75!
        Me.lblTax1.Width = 2.40!
        Me.lblTax1.Height = 0.20!
        Me.lblTax1M.Name = "lblTax1M"
        Me.lblTax1M.Left = 5.00!
        Me.lblTax1M.Top = 1.75!
        Me.lblTax1M.Width = 2.40!
        Me.lblTax1M.Height = 0.20!
        Me.lblTax2.Name = "lblTax2"
        Me.lblTax2.Left = 0.00!
        Me.lblTax2.Top = 2.00!
        Me.lblTax2.Width = 2.40!
        Me.lblTax2.Height = 0.20!
        Me.lblTax2M.Name = "lblTax2M"
        Me.lblTax2M.Left = 2.50!
        Me.lblTax2M.Top = 2.00!
        Me.lblTax2M.Width = 2.40!
        Me.lblTax2M.Height = 0.20!
        Me.txItemName.Name = "txItemName"
        Me.txItemName.Left = 5.00!
        Me.txItemName.Top = 2.00!
        Me.txItemName.Width = 2.40!
        Me.txItemName.Height = 0.20!
        Me.txItemName.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.tbxPONo.Name = "tbxPONo"
        Me.tbxPONo.Left = 0.00!
        Me.tbxPONo.Top = 2.25!
        Me.tbxPONo.Width = 2.40!
        Me.tbxPONo.Height = 0.20!
        Me.tbxCustomerName.Name = "tbxCustomerName"
        Me.tbxCustomerName.Left = 2.50!
        Me.tbxCustomerName.Top = 2.25!
        Me.tbxCustomerName.Width = 2.40!
        Me.tbxCustomerName.Height = 0.20!
        Me.tbxCustomerName.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txCustomerAddressLine1.Name = "txCustomerAddressLine1"
        Me.txCustomerAddressLine1.Left = 5.00!
        Me.txCustomerAddressLine1.Top = 2.25!
        Me.txCustomerAddressLine1.Width = 2.40!
        Me.txCustomerAddressLine1.Height = 0.20!
        Me.txCustomerAddressLine2.Name = "txCustomerAddressLine2"
        Me.txCustomerAddressLine2.Left = 0.00!
        Me.txCustomerAddressLine2.Top = 2.50!
        Me.txCustomerAddressLine2.Width = 2.40!
        Me.txCustomerAddressLine2.Height = 0.20!
        Me.txNumber.Name = "txNumber"
        Me.txNumber.Left = 2.50!
        Me.txNumber.Top = 2.50!
        Me.txNumber.Width = 2.40!
        Me.txNumber.Height = 0.20!
        Me.txDate.Name = "txDate"
        Me.txDate.Left = 5.00!
        Me.txDate.Top = 2.50!
        Me.txDate.Width = 2.40!
        Me.txDate.Height = 0.20!
        Me.txAmount.Name = "txAmount"
        Me.txAmount.Left = 0.00!
        Me.txAmount.Top = 2.75!
        Me.txAmount.Width = 2.40!
        Me.txAmount.Height = 0.20!
        Me.tbxCustomerGSTNo.Name = "tbxCustomerGSTNo"
        Me.tbxCustomerGSTNo.Left = 2.50!
        Me.tbxCustomerGSTNo.Top = 2.75!
        Me.tbxCustomerGSTNo.Width = 2.40!
        Me.tbxCustomerGSTNo.Height = 0.20!
        Me.txGSTNo.Name = "txGSTNo"
        Me.txGSTNo.Left = 5.00!
        Me.txGSTNo.Top = 2.75!
        Me.txGSTNo.Width = 2.40!
        Me.txGSTNo.Height = 0.20!
        Me.lblcustomerGstNo.Name = "lblcustomerGstNo"
        Me.lblcustomerGstNo.Left = 0.00!
        Me.lblcustomerGstNo.Top = 3.00!
        Me.lblcustomerGstNo.Width = 2.40!
        Me.lblcustomerGstNo.Height = 0.20!
        Me.lblGstNo.Name = "lblGstNo"
        Me.lblGstNo.Left = 2.50!
        Me.lblGstNo.Top = 3.00!
        Me.lblGstNo.Width = 2.40!
        Me.lblGstNo.Height = 0.20!
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.Left = 5.00!
        Me.lblCopy.Top = 3.00!
        Me.lblCopy.Width = 2.40!
        Me.lblCopy.Height = 0.20!
        Me.txTotalAmount.Name = "txTotalAmount"
        Me.txTotalAmount.Left = 0.00!
        Me.txTotalAmount.Top = 3.25!
        Me.txTotalAmount.Width = 2.40!
        Me.txTotalAmount.Height = 0.20!
        Me.txAmtInWords.Name = "txAmtInWords"
        Me.txAmtInWords.Left = 2.50!
        Me.txAmtInWords.Top = 3.25!
        Me.txAmtInWords.Width = 2.40!
        Me.txAmtInWords.Height = 0.20!
        Me.lblCash.Name = "lblCash"
        Me.lblCash.Left = 5.00!
        Me.lblCash.Top = 3.25!
        Me.lblCash.Width = 2.40!
        Me.lblCash.Height = 0.20!
        Me.lblCashPayment.Name = "lblCashPayment"
        Me.lblCashPayment.Left = 0.00!
        Me.lblCashPayment.Top = 3.50!
        Me.lblCashPayment.Width = 2.40!
        Me.lblCashPayment.Height = 0.20!
        Me.lblCheque.Name = "lblCheque"
        Me.lblCheque.Left = 2.50!
        Me.lblCheque.Top = 3.50!
        Me.lblCheque.Width = 2.40!
        Me.lblCheque.Height = 0.20!
        Me.lblChequeno.Name = "lblChequeno"
        Me.lblChequeno.Left = 5.00!
        Me.lblChequeno.Top = 3.50!
        Me.lblChequeno.Width = 2.40!
        Me.lblChequeno.Height = 0.20!
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Left = 0.00!
        Me.lblCredit.Top = 3.75!
        Me.lblCredit.Width = 2.40!
        Me.lblCredit.Height = 0.20!
        Me.lblCreditAmount.Name = "lblCreditAmount"
        Me.lblCreditAmount.Left = 2.50!
        Me.lblCreditAmount.Top = 3.75!
        Me.lblCreditAmount.Width = 2.40!
        Me.lblCreditAmount.Height = 0.20!
        Me.txSupplierName.Name = "txSupplierName"
        Me.txSupplierName.Left = 5.00!
        Me.txSupplierName.Top = 3.75!
        Me.txSupplierName.Width = 2.40!
        Me.txSupplierName.Height = 0.20!
        Me.txSupplierAddressLine1.Name = "txSupplierAddressLine1"
        Me.txSupplierAddressLine1.Left = 0.00!
        Me.txSupplierAddressLine1.Top = 4.00!
        Me.txSupplierAddressLine1.Width = 2.40!
        Me.txSupplierAddressLine1.Height = 0.20!
        Me.txSupplierAddressLine2.Name = "txSupplierAddressLine2"
        Me.txSupplierAddressLine2.Left = 2.50!
        Me.txSupplierAddressLine2.Top = 4.00!
        Me.txSupplierAddressLine2.Width = 2.40!
        Me.txSupplierAddressLine2.Height = 0.20!
        Me.lblCreditInclusive.Name = "lblCreditInclusive"
        Me.lblCreditInclusive.Left = 5.00!
        Me.lblCreditInclusive.Top = 4.00!
        Me.lblCreditInclusive.Width = 2.40!
        Me.lblCreditInclusive.Height = 0.20!
        Me.lnFooter.Name = "lnFooter"
        Me.lnFooter.X1 = 0.00!
        Me.lnFooter.X2 = 2.40!
        Me.lnFooter.Y1 = 4.35!
        Me.lnFooter.Y2 = 4.35!
        Me.txText.Name = "txText"
        Me.txText.Left = 2.50!
        Me.txText.Top = 4.25!
        Me.txText.Width = 2.40!
        Me.txText.Height = 0.20!
        Me.txComapnyname.Name = "txComapnyname"
        Me.txComapnyname.Left = 5.00!
        Me.txComapnyname.Top = 4.25!
        Me.txComapnyname.Width = 2.40!
        Me.txComapnyname.Height = 0.20!
        Me.txAddInfo.Name = "txAddInfo"
        Me.txAddInfo.Left = 0.00!
        Me.txAddInfo.Top = 4.50!
        Me.txAddInfo.Width = 2.40!
        Me.txAddInfo.Height = 0.20!
        Me.txSupplierAddressLine3.Name = "txSupplierAddressLine3"
        Me.txSupplierAddressLine3.Left = 2.50!
        Me.txSupplierAddressLine3.Top = 4.50!
        Me.txSupplierAddressLine3.Width = 2.40!
        Me.txSupplierAddressLine3.Height = 0.20!
        Me.txInWordLine1.Name = "txInWordLine1"
        Me.txInWordLine1.Left = 5.00!
        Me.txInWordLine1.Top = 4.50!
        Me.txInWordLine1.Width = 2.40!
        Me.txInWordLine1.Height = 0.20!
        Me.txInWordLine1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lnDetails.Name = "lnDetails"
        Me.lnDetails.X1 = 0.00!
        Me.lnDetails.X2 = 2.40!
        Me.lnDetails.Y1 = 4.85!
        Me.lnDetails.Y2 = 4.85!
        Me.lnDTD.Name = "lnDTD"
        Me.lnDTD.X1 = 2.50!
        Me.lnDTD.X2 = 4.90!
        Me.lnDTD.Y1 = 4.85!
        Me.lnDTD.Y2 = 4.85!
        Me.txFooter.Name = "txFooter"
        Me.txFooter.Left = 5.00!
        Me.txFooter.Top = 4.75!
        Me.txFooter.Width = 2.40!
        Me.txFooter.Height = 0.20!
        Me.txTitle.Name = "txTitle"
        Me.txTitle.Left = 0.00!
        Me.txTitle.Top = 5.00!
        Me.txTitle.Width = 2.40!
        Me.txTitle.Height = 0.20!
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Left = 2.50!
        Me.lblTitle.Top = 5.00!
        Me.lblTitle.Width = 2.40!
        Me.lblTitle.Height = 0.20!
        Me.pbMireRo.Name = "pbMireRo"
        Me.pbMireRo.Left = 5.00!
        Me.pbMireRo.Top = 5.00!
        Me.pbMireRo.Width = 2.40!
        Me.pbMireRo.Height = 0.20!
        Me.lblVIN.Name = "lblVIN"
        Me.lblVIN.Left = 0.00!
        Me.lblVIN.Top = 5.25!
        Me.lblVIN.Width = 2.40!
        Me.lblVIN.Height = 0.20!
        Me.tbxVINValues.Name = "tbxVINValues"
        Me.tbxVINValues.Left = 2.50!
        Me.tbxVINValues.Top = 5.25!
        Me.tbxVINValues.Width = 2.40!
        Me.tbxVINValues.Height = 0.20!
        Me.lblWayBill.Name = "lblWayBill"
        Me.lblWayBill.Left = 5.00!
        Me.lblWayBill.Top = 5.25!
        Me.lblWayBill.Width = 2.40!
        Me.lblWayBill.Height = 0.20!
        Me.tbxWayBillNoValue.Name = "tbxWayBillNoValue"
        Me.tbxWayBillNoValue.Left = 0.00!
        Me.tbxWayBillNoValue.Top = 5.50!
        Me.tbxWayBillNoValue.Width = 2.40!
        Me.tbxWayBillNoValue.Height = 0.20!
        Me.lblBiltyDate.Name = "lblBiltyDate"
        Me.lblBiltyDate.Left = 2.50!
        Me.lblBiltyDate.Top = 5.50!
        Me.lblBiltyDate.Width = 2.40!
        Me.lblBiltyDate.Height = 0.20!
        Me.tbxBiltyDate.Name = "tbxBiltyDate"
        Me.tbxBiltyDate.Left = 5.00!
        Me.tbxBiltyDate.Top = 5.50!
        Me.tbxBiltyDate.Width = 2.40!
        Me.tbxBiltyDate.Height = 0.20!
        Me.lblBiltyNo.Name = "lblBiltyNo"
        Me.lblBiltyNo.Left = 0.00!
        Me.lblBiltyNo.Top = 5.75!
        Me.lblBiltyNo.Width = 2.40!
        Me.lblBiltyNo.Height = 0.20!
        Me.tbxBiltyNoValue.Name = "tbxBiltyNoValue"
        Me.tbxBiltyNoValue.Left = 2.50!
        Me.tbxBiltyNoValue.Top = 5.75!
        Me.tbxBiltyNoValue.Width = 2.40!
        Me.tbxBiltyNoValue.Height = 0.20!
        Me.lblPaymentTerm.Name = "lblPaymentTerm"
        Me.lblPaymentTerm.Left = 5.00!
        Me.lblPaymentTerm.Top = 5.75!
        Me.lblPaymentTerm.Width = 2.40!
        Me.lblPaymentTerm.Height = 0.20!
        Me.lblMixCash.Name = "lblMixCash"
        Me.lblMixCash.Left = 0.00!
        Me.lblMixCash.Top = 6.00!
        Me.lblMixCash.Width = 2.40!
        Me.lblMixCash.Height = 0.20!
        Me.tbxCashPayment.Name = "tbxCashPayment"
        Me.tbxCashPayment.Left = 2.50!
        Me.tbxCashPayment.Top = 6.00!
        Me.tbxCashPayment.Width = 2.40!
        Me.tbxCashPayment.Height = 0.20!
        Me.lblMixCheque.Name = "lblMixCheque"
        Me.lblMixCheque.Left = 5.00!
        Me.lblMixCheque.Top = 6.00!
        Me.lblMixCheque.Width = 2.40!
        Me.lblMixCheque.Height = 0.20!
        Me.tbxcheque.Name = "tbxcheque"
        Me.tbxcheque.Left = 0.00!
        Me.tbxcheque.Top = 6.25!
        Me.tbxcheque.Width = 2.40!
        Me.tbxcheque.Height = 0.20!
        Me.tbxAmount.Name = "tbxAmount"
        Me.tbxAmount.Left = 2.50!
        Me.tbxAmount.Top = 6.25!
        Me.tbxAmount.Width = 2.40!
        Me.tbxAmount.Height = 0.20!
        Me.tblInvoiceDetails.Name = "tblInvoiceDetails"
        Me.tblInvoiceDetails.Left = 0.00!
        Me.tblInvoiceDetails.Top = 6.50!
        Me.tblInvoiceDetails.Width = 7.40!
        Me.tblInvoiceDetails.Height = 0.60!
        Me.tblInvoiceDetails.ColumnCount = 7
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtLineNumber, Me.txtDescription, Me.txtQuantity, Me.txtUnit, Me.txtUnitPrice, Me.txtDiscount, Me.txtAmount})
        Me.DetailSection.Height = 0.75!
        Me.DetailSection.Name = "DetailSection"
        Me.txtLineNumber.Name = "txtLineNumber"
        Me.txtLineNumber.Left = 0.00!
        Me.txtLineNumber.Top = 0.00!
        Me.txtLineNumber.Width = 2.40!
        Me.txtLineNumber.Height = 0.20!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 2.50!
        Me.txtDescription.Top = 0.00!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.20!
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
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.txtUnitPrice.Left = 2.50!
        Me.txtUnitPrice.Top = 0.25!
        Me.txtUnitPrice.Width = 2.40!
        Me.txtUnitPrice.Height = 0.20!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 5.00!
        Me.txtDiscount.Top = 0.25!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.20!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 0.00!
        Me.txtAmount.Top = 0.50!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.20!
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
