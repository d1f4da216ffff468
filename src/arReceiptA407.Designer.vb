<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arReceiptA407
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Friend WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Friend WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents lblHeaderInvoice As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ImgLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents lblHeaderThai As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtItem As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDesc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtQty As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnit As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label23 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label26 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCphone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCFax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape3 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label22 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEmployee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label25 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDateDue As DataDynamics.ActiveReports.Label
    Friend WithEvents Label21 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCustomerID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDateDue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEmployee As DataDynamics.ActiveReports.Label
    Friend WithEvents Label17 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label27 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label24 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionBox1 As DataDynamics.ActiveReports.CrossSectionBox
    Friend WithEvents Label29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtSumDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBahtText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBusiness As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label39 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label31 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRemark As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSpecialDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTaxIncome As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPayCheque As DataDynamics.ActiveReports.Label
    Friend WithEvents Label49 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line35 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSpecialDiscount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetDiscount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblPrintDatePaid As DataDynamics.ActiveReports.Label
    Friend WithEvents Label38 As DataDynamics.ActiveReports.Label
    Friend WithEvents chkCash As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkCheque As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkTransfer As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblTaxType As DataDynamics.ActiveReports.Label
    Friend WithEvents CrossSectionLine1 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine2 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine3 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine5 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents CrossSectionLine6 As DataDynamics.ActiveReports.CrossSectionLine
    Friend WithEvents txtBank As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBankRef As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblCustomerTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCustomerTaxID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblBusinessTaxID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label36 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBankBranch As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LineCheque As DataDynamics.ActiveReports.Line
    Friend WithEvents LineTransfer As DataDynamics.ActiveReports.Line
    Friend WithEvents BarcodeInvoiceID As DataDynamics.ActiveReports.Barcode
    Friend WithEvents pageNoFMReportInfo As DataDynamics.ActiveReports.ReportInfo
    Friend WithEvents Label46 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAuthorizedName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label19 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReferenceDoc As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents chkCreditCard As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents picAuthorized As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCondition As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Shape1 As DataDynamics.ActiveReports.Shape
    Friend WithEvents Label42 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBusinessPayee As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label

    Private _currentPage As Integer
    Private _totalAmount As Double
    Private _rowIndex As Integer
    Private _pageLimit As Integer
    Private _totalPages As Integer = Global.Support.RowCountReader.GetLimit(Global.Support.ReportContext.ActiveDocument.Settings.PageCount)

    Friend WithEvents Label18 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label20 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label28 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents chkFormaPago1 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkFormaPago2 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkFormaPago3 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents chkFormaPago4 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents lblBanco As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEmpresa As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFechaVencimiento As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLeyenda As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNumeroCuenta As DataDynamics.ActiveReports.Label
    Friend WithEvents lblNumeroDocumento As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPorcentaje As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtBanco As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtConcepto As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDescuento As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDireccionMatriz As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDireccionSucursal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtExt As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNeto As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumeroCuenta As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumeroRecibo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtObservacion As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOtrosDescuentos As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRetencion As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSerialNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSubtotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalLetras As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUOM As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUnits As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.Label13 = New DataDynamics.ActiveReports.Label()
        Me.Label14 = New DataDynamics.ActiveReports.Label()
        Me.Label15 = New DataDynamics.ActiveReports.Label()
        Me.Label16 = New DataDynamics.ActiveReports.Label()
        Me.Label17 = New DataDynamics.ActiveReports.Label()
        Me.Label19 = New DataDynamics.ActiveReports.Label()
        Me.Label21 = New DataDynamics.ActiveReports.Label()
        Me.Label22 = New DataDynamics.ActiveReports.Label()
        Me.Label23 = New DataDynamics.ActiveReports.Label()
        Me.Label24 = New DataDynamics.ActiveReports.Label()
        Me.Label25 = New DataDynamics.ActiveReports.Label()
        Me.Label26 = New DataDynamics.ActiveReports.Label()
        Me.Label27 = New DataDynamics.ActiveReports.Label()
        Me.Label29 = New DataDynamics.ActiveReports.Label()
        Me.Label30 = New DataDynamics.ActiveReports.Label()
        Me.Label31 = New DataDynamics.ActiveReports.Label()
        Me.Label32 = New DataDynamics.ActiveReports.Label()
        Me.Label34 = New DataDynamics.ActiveReports.Label()
        Me.Label18 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label20 = New DataDynamics.ActiveReports.Label()
        Me.Label28 = New DataDynamics.ActiveReports.Label()
        Me.Label33 = New DataDynamics.ActiveReports.Label()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.chkFormaPago1 = New DataDynamics.ActiveReports.CheckBox()
        Me.chkFormaPago2 = New DataDynamics.ActiveReports.CheckBox()
        Me.chkFormaPago3 = New DataDynamics.ActiveReports.CheckBox()
        Me.chkFormaPago4 = New DataDynamics.ActiveReports.CheckBox()
        Me.lblBanco = New DataDynamics.ActiveReports.Label()
        Me.lblEmpresa = New DataDynamics.ActiveReports.Label()
        Me.lblFechaVencimiento = New DataDynamics.ActiveReports.Label()
        Me.lblLeyenda = New DataDynamics.ActiveReports.Label()
        Me.lblNumeroCuenta = New DataDynamics.ActiveReports.Label()
        Me.lblNumeroDocumento = New DataDynamics.ActiveReports.Label()
        Me.lblPorcentaje = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtBanco = New DataDynamics.ActiveReports.TextBox()
        Me.txtConcepto = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescuento = New DataDynamics.ActiveReports.TextBox()
        Me.txtDireccionMatriz = New DataDynamics.ActiveReports.TextBox()
        Me.txtDireccionSucursal = New DataDynamics.ActiveReports.TextBox()
        Me.txtNeto = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumeroCuenta = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumeroRecibo = New DataDynamics.ActiveReports.TextBox()
        Me.txtObservacion = New DataDynamics.ActiveReports.TextBox()
        Me.txtOtrosDescuentos = New DataDynamics.ActiveReports.TextBox()
        Me.txtRetencion = New DataDynamics.ActiveReports.TextBox()
        Me.txtSubtotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalLetras = New DataDynamics.ActiveReports.TextBox()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtExt = New DataDynamics.ActiveReports.TextBox()
        Me.txtRate = New DataDynamics.ActiveReports.TextBox()
        Me.txtSerialNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax = New DataDynamics.ActiveReports.TextBox()
        Me.txtUOM = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnits = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label19, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label34, Me.Label18, Me.Label2, Me.Label20, Me.Label28, Me.Label33, Me.TextBox1, Me.chkFormaPago1, Me.chkFormaPago2, Me.chkFormaPago3, Me.chkFormaPago4, Me.lblBanco, Me.lblEmpresa, Me.lblFechaVencimiento, Me.lblLeyenda, Me.lblNumeroCuenta, Me.lblNumeroDocumento, Me.lblPorcentaje, Me.picLogo, Me.txtBanco, Me.txtConcepto, Me.txtDescuento, Me.txtDireccionMatriz, Me.txtDireccionSucursal, Me.txtNeto, Me.txtNumeroCuenta, Me.txtNumeroRecibo, Me.txtObservacion, Me.txtOtrosDescuentos, Me.txtRetencion, Me.txtSubtotal, Me.txtTotal, Me.txtTotalLetras})
        Me.PageHeader1.Height = 4.67!
        Me.PageHeader1.Name = "PageHeader1"
        Me.Label1.Name = "Label1"
        Me.Label1.Left = 0.00!
        Me.Label1.Top = 0.00!
        Me.Label1.Width = 2.40!
        Me.Label1.Height = 0.2!
        Me.Label3.Name = "Label3"
        Me.Label3.Left = 2.50!
        Me.Label3.Top = 0.00!
        Me.Label3.Width = 2.40!
        Me.Label3.Height = 0.2!
        Me.Label4.Name = "Label4"
        Me.Label4.Left = 5.00!
        Me.Label4.Top = 0.00!
        Me.Label4.Width = 2.40!
        Me.Label4.Height = 0.2!
        Me.Label5.Name = "Label5"
        Me.Label5.Left = 0.00!
        Me.Label5.Top = 0.22!
        Me.Label5.Width = 2.40!
        Me.Label5.Height = 0.2!
        Me.Label6.Name = "Label6"
        Me.Label6.Left = 2.50!
        Me.Label6.Top = 0.22!
        Me.Label6.Width = 2.40!
        Me.Label6.Height = 0.2!
        Me.Label7.Name = "Label7"
        Me.Label7.Left = 5.00!
        Me.Label7.Top = 0.22!
        Me.Label7.Width = 2.40!
        Me.Label7.Height = 0.2!
        Me.Label8.Name = "Label8"
        Me.Label8.Left = 0.00!
        Me.Label8.Top = 0.44!
        Me.Label8.Width = 2.40!
        Me.Label8.Height = 0.2!
        Me.Label9.Name = "Label9"
        Me.Label9.Left = 2.50!
        Me.Label9.Top = 0.44!
        Me.Label9.Width = 2.40!
        Me.Label9.Height = 0.2!
        Me.Label10.Name = "Label10"
        Me.Label10.Left = 5.00!
        Me.Label10.Top = 0.44!
        Me.Label10.Width = 2.40!
        Me.Label10.Height = 0.2!
        Me.Label11.Name = "Label11"
        Me.Label11.Left = 0.00!
        Me.Label11.Top = 0.66!
        Me.Label11.Width = 2.40!
        Me.Label11.Height = 0.2!
        Me.Label12.Name = "Label12"
        Me.Label12.Left = 2.50!
        Me.Label12.Top = 0.66!
        Me.Label12.Width = 2.40!
        Me.Label12.Height = 0.2!
        Me.Label13.Name = "Label13"
        Me.Label13.Left = 5.00!
        Me.Label13.Top = 0.66!
        Me.Label13.Width = 2.40!
        Me.Label13.Height = 0.2!
        Me.Label14.Name = "Label14"
        Me.Label14.Left = 0.00!
        Me.Label14.Top = 0.88!
        Me.Label14.Width = 2.40!
        Me.Label14.Height = 0.2!
        Me.Label15.Name = "Label15"
        Me.Label15.Left = 2.50!
        Me.Label15.Top = 0.88!
        Me.Label15.Width = 2.40!
        Me.Label15.Height = 0.2!
        Me.Label16.Name = "Label16"
        Me.Label16.Left = 5.00!
        Me.Label16.Top = 0.88!
        Me.Label16.Width = 2.40!
        Me.Label16.Height = 0.2!
        Me.Label17.Name = "Label17"
        Me.Label17.Left = 0.00!
        Me.Label17.Top = 1.10!
        Me.Label17.Width = 2.40!
        Me.Label17.Height = 0.2!
        Me.Label19.Name = "Label19"
        Me.Label19.Left = 2.50!
        Me.Label19.Top = 1.10!
        Me.Label19.Width = 2.40!
        Me.Label19.Height = 0.2!
        Me.Label21.Name = "Label21"
        Me.Label21.Left = 5.00!
        Me.Label21.Top = 1.10!
        Me.Label21.Width = 2.40!
        Me.Label21.Height = 0.2!
        Me.Label22.Name = "Label22"
        Me.Label22.Left = 0.00!
        Me.Label22.Top = 1.32!
        Me.Label22.Width = 2.40!
        Me.Label22.Height = 0.2!
        Me.Label23.Name = "Label23"
        Me.Label23.Left = 2.50!
        Me.Label23.Top = 1.32!
        Me.Label23.Width = 2.40!
        Me.Label23.Height = 0.2!
        Me.Label24.Name = "Label24"
        Me.Label24.Left = 5.00!
        Me.Label24.Top = 1.32!
        Me.Label24.Width = 2.40!
        Me.Label24.Height = 0.2!
        Me.Label25.Name = "Label25"
        Me.Label25.Left = 0.00!
        Me.Label25.Top = 1.54!
        Me.Label25.Width = 2.40!
        Me.Label25.Height = 0.2!
        Me.Label26.Name = "Label26"
        Me.Label26.Left = 2.50!
        Me.Label26.Top = 1.54!
        Me.Label26.Width = 2.40!
        Me.Label26.Height = 0.2!
        Me.Label27.Name = "Label27"
        Me.Label27.Left = 5.00!
        Me.Label27.Top = 1.54!
        Me.Label27.Width = 2.40!
        Me.Label27.Height = 0.2!
        Me.Label29.Name = "Label29"
        Me.Label29.Left = 0.00!
        Me.Label29.Top = 1.76!
        Me.Label29.Width = 2.40!
        Me.Label29.Height = 0.2!
        Me.Label30.Name = "Label30"
        Me.Label30.Left = 2.50!
        Me.Label30.Top = 1.76!
        Me.Label30.Width = 2.40!
        Me.Label30.Height = 0.2!
        Me.Label31.Name = "Label31"
        Me.Label31.Left = 5.00!
        Me.Label31.Top = 1.76!
        Me.Label31.Width = 2.40!
        Me.Label31.Height = 0.2!
        Me.Label32.Name = "Label32"
        Me.Label32.Left = 0.00!
        Me.Label32.Top = 1.98!
        Me.Label32.Width = 2.40!
        Me.Label32.Height = 0.2!
        Me.Label34.Name = "Label34"
        Me.Label34.Left = 2.50!
        Me.Label34.Top = 1.98!
        Me.Label34.Width = 2.40!
        Me.Label34.Height = 0.2!
        Me.Label18.Name = "Label18"
        Me.Label18.Left = 5.00!
        Me.Label18.Top = 1.98!
        Me.Label18.Width = 2.40!
        Me.Label18.Height = 0.2!
        Me.Label2.Name = "Label2"
        Me.Label2.Left = 0.00!
        Me.Label2.Top = 2.20!
        Me.Label2.Width = 2.40!
        Me.Label2.Height = 0.2!
        Me.Label20.Name = "Label20"
        Me.Label20.Left = 2.50!
        Me.Label20.Top = 2.20!
        Me.Label20.Width = 2.40!
        Me.Label20.Height = 0.2!
        Me.Label28.Name = "Label28"
        Me.Label28.Left = 5.00!
        Me.Label28.Top = 2.20!
        Me.Label28.Width = 2.40!
        Me.Label28.Height = 0.2!
        Me.Label33.Name = "Label33"
        Me.Label33.Left = 0.00!
        Me.Label33.Top = 2.42!
        Me.Label33.Width = 2.40!
        Me.Label33.Height = 0.2!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Left = 2.50!
        Me.TextBox1.Top = 2.42!
        Me.TextBox1.Width = 2.40!
        Me.TextBox1.Height = 0.2!
        Me.chkFormaPago1.Name = "chkFormaPago1"
        Me.chkFormaPago1.Left = 5.00!
        Me.chkFormaPago1.Top = 2.42!
        Me.chkFormaPago1.Width = 2.40!
        Me.chkFormaPago1.Height = 0.2!
        Me.chkFormaPago2.Name = "chkFormaPago2"
        Me.chkFormaPago2.Left = 0.00!
        Me.chkFormaPago2.Top = 2.64!
        Me.chkFormaPago2.Width = 2.40!
        Me.chkFormaPago2.Height = 0.2!
        Me.chkFormaPago3.Name = "chkFormaPago3"
        Me.chkFormaPago3.Left = 2.50!
        Me.chkFormaPago3.Top = 2.64!
        Me.chkFormaPago3.Width = 2.40!
        Me.chkFormaPago3.Height = 0.2!
        Me.chkFormaPago4.Name = "chkFormaPago4"
        Me.chkFormaPago4.Left = 5.00!
        Me.chkFormaPago4.Top = 2.64!
        Me.chkFormaPago4.Width = 2.40!
        Me.chkFormaPago4.Height = 0.2!
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Left = 0.00!
        Me.lblBanco.Top = 2.86!
        Me.lblBanco.Width = 2.40!
        Me.lblBanco.Height = 0.2!
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Left = 2.50!
        Me.lblEmpresa.Top = 2.86!
        Me.lblEmpresa.Width = 2.40!
        Me.lblEmpresa.Height = 0.2!
        Me.lblFechaVencimiento.Name = "lblFechaVencimiento"
        Me.lblFechaVencimiento.Left = 5.00!
        Me.lblFechaVencimiento.Top = 2.86!
        Me.lblFechaVencimiento.Width = 2.40!
        Me.lblFechaVencimiento.Height = 0.2!
        Me.lblLeyenda.Name = "lblLeyenda"
        Me.lblLeyenda.Left = 0.00!
        Me.lblLeyenda.Top = 3.08!
        Me.lblLeyenda.Width = 2.40!
        Me.lblLeyenda.Height = 0.2!
        Me.lblNumeroCuenta.Name = "lblNumeroCuenta"
        Me.lblNumeroCuenta.Left = 2.50!
        Me.lblNumeroCuenta.Top = 3.08!
        Me.lblNumeroCuenta.Width = 2.40!
        Me.lblNumeroCuenta.Height = 0.2!
        Me.lblNumeroDocumento.Name = "lblNumeroDocumento"
        Me.lblNumeroDocumento.Left = 5.00!
        Me.lblNumeroDocumento.Top = 3.08!
        Me.lblNumeroDocumento.Width = 2.40!
        Me.lblNumeroDocumento.Height = 0.2!
        Me.lblPorcentaje.Name = "lblPorcentaje"
        Me.lblPorcentaje.Left = 0.00!
        Me.lblPorcentaje.Top = 3.30!
        Me.lblPorcentaje.Width = 2.40!
        Me.lblPorcentaje.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 2.50!
        Me.picLogo.Top = 3.30!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtBanco.Name = "txtBanco"
        Me.txtBanco.Left = 5.00!
        Me.txtBanco.Top = 3.30!
        Me.txtBanco.Width = 2.40!
        Me.txtBanco.Height = 0.2!
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.Left = 0.00!
        Me.txtConcepto.Top = 3.52!
        Me.txtConcepto.Width = 2.40!
        Me.txtConcepto.Height = 0.2!
        Me.txtDescuento.Name = "txtDescuento"
        Me.txtDescuento.Left = 2.50!
        Me.txtDescuento.Top = 3.52!
        Me.txtDescuento.Width = 2.40!
        Me.txtDescuento.Height = 0.2!
        Me.txtDireccionMatriz.Name = "txtDireccionMatriz"
        Me.txtDireccionMatriz.Left = 5.00!
        Me.txtDireccionMatriz.Top = 3.52!
        Me.txtDireccionMatriz.Width = 2.40!
        Me.txtDireccionMatriz.Height = 0.2!
        Me.txtDireccionSucursal.Name = "txtDireccionSucursal"
        Me.txtDireccionSucursal.Left = 0.00!
        Me.txtDireccionSucursal.Top = 3.74!
        Me.txtDireccionSucursal.Width = 2.40!
        Me.txtDireccionSucursal.Height = 0.2!
        Me.txtNeto.Name = "txtNeto"
        Me.txtNeto.Left = 2.50!
        Me.txtNeto.Top = 3.74!
        Me.txtNeto.Width = 2.40!
        Me.txtNeto.Height = 0.2!
        Me.txtNumeroCuenta.Name = "txtNumeroCuenta"
        Me.txtNumeroCuenta.Left = 5.00!
        Me.txtNumeroCuenta.Top = 3.74!
        Me.txtNumeroCuenta.Width = 2.40!
        Me.txtNumeroCuenta.Height = 0.2!
        Me.txtNumeroRecibo.Name = "txtNumeroRecibo"
        Me.txtNumeroRecibo.Left = 0.00!
        Me.txtNumeroRecibo.Top = 3.96!
        Me.txtNumeroRecibo.Width = 2.40!
        Me.txtNumeroRecibo.Height = 0.2!
        Me.txtObservacion.Name = "txtObservacion"
        Me.txtObservacion.Left = 2.50!
        Me.txtObservacion.Top = 3.96!
        Me.txtObservacion.Width = 2.40!
        Me.txtObservacion.Height = 0.2!
        Me.txtOtrosDescuentos.Name = "txtOtrosDescuentos"
        Me.txtOtrosDescuentos.Left = 5.00!
        Me.txtOtrosDescuentos.Top = 3.96!
        Me.txtOtrosDescuentos.Width = 2.40!
        Me.txtOtrosDescuentos.Height = 0.2!
        Me.txtRetencion.Name = "txtRetencion"
        Me.txtRetencion.Left = 0.00!
        Me.txtRetencion.Top = 4.18!
        Me.txtRetencion.Width = 2.40!
        Me.txtRetencion.Height = 0.2!
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Left = 2.50!
        Me.txtSubtotal.Top = 4.18!
        Me.txtSubtotal.Width = 2.40!
        Me.txtSubtotal.Height = 0.2!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 5.00!
        Me.txtTotal.Top = 4.18!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.2!
        Me.txtTotalLetras.Name = "txtTotalLetras"
        Me.txtTotalLetras.Left = 0.00!
        Me.txtTotalLetras.Top = 4.40!
        Me.txtTotalLetras.Width = 2.40!
        Me.txtTotalLetras.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtExt, Me.txtRate, Me.txtSerialNo, Me.txtTax, Me.txtUOM, Me.txtUnits})
        Me.Detail1.Height = 0.71!
        Me.Detail1.Name = "Detail1"
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Left = 0.00!
        Me.txtDescription.Top = 0.00!
        Me.txtDescription.Width = 2.40!
        Me.txtDescription.Height = 0.2!
        Me.txtExt.Name = "txtExt"
        Me.txtExt.Left = 2.50!
        Me.txtExt.Top = 0.00!
        Me.txtExt.Width = 2.40!
        Me.txtExt.Height = 0.2!
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Left = 5.00!
        Me.txtRate.Top = 0.00!
        Me.txtRate.Width = 2.40!
        Me.txtRate.Height = 0.2!
        Me.txtSerialNo.Name = "txtSerialNo"
        Me.txtSerialNo.Left = 0.00!
        Me.txtSerialNo.Top = 0.22!
        Me.txtSerialNo.Width = 2.40!
        Me.txtSerialNo.Height = 0.2!
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Left = 2.50!
        Me.txtTax.Top = 0.22!
        Me.txtTax.Width = 2.40!
        Me.txtTax.Height = 0.2!
        Me.txtUOM.Name = "txtUOM"
        Me.txtUOM.Left = 5.00!
        Me.txtUOM.Top = 0.22!
        Me.txtUOM.Width = 2.40!
        Me.txtUOM.Height = 0.2!
        Me.txtUnits.Name = "txtUnits"
        Me.txtUnits.Left = 0.00!
        Me.txtUnits.Top = 0.44!
        Me.txtUnits.Width = 2.40!
        Me.txtUnits.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
