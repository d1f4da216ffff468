Partial Public Class arReceiptA410
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Do not modify the following code. You can modify it by using the Visual Report Designer.
#Region "ActiveReports Designer generated code"
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then

        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

    Friend WithEvents FieldBox01 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox02 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox03 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox04 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox05 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox06 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox07 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox08 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox09 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox17 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox18 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox19 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox20 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox21 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox22 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox23 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox24 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox25 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox26 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox27 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox28 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox29 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox30 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox31 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox32 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents FieldBox33 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents LblCodeBanque As DataDynamics.ActiveReports.Label
    Friend WithEvents TextBox243 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblDueDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReference As DataDynamics.ActiveReports.Label
    Friend WithEvents picLogo As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtAddressDetail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountDue As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountInWords As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmountText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCity As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClient As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientAddress As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtClientCopy As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyFooter As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyInfo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCompanyName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDueDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFreight As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtImportTariffNumberCode1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLine4Frt As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLine4ModT As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineAmountAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineAmountGPCS As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineAmountGSTax As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents txtLineAmountLineAllowance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineAmountNumberOfDecimals As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineAmountPSTax As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents txtLineAmountProductTax As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents txtLineAmountRegister As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineAmountSerialReferenceNumber As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtLineAmountServiceCodeLine1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineAmountServiceCodeLine2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLineAmountTag As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents txtLineAmountUnitOfMeasurement As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNetAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRemarks As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSubtotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTax As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVat As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVatNumber As DataDynamics.ActiveReports.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        Me.SpecialDiscountBox = New DataDynamics.ActiveReports.TextBox()
        Me.NetTotalBox = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtDate = New DataDynamics.ActiveReports.TextBox()
        Me.lblDate = New DataDynamics.ActiveReports.Label()
        Me.FieldBox01 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox02 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox03 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox04 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox05 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox06 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox07 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox08 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox09 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox10 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox11 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox12 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox13 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox14 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox18 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox19 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox20 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox21 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox22 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox23 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox24 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox25 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox26 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox27 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox28 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox29 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox30 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox31 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox32 = New DataDynamics.ActiveReports.TextBox()
        Me.FieldBox33 = New DataDynamics.ActiveReports.TextBox()
        Me.LblCodeBanque = New DataDynamics.ActiveReports.Label()
        Me.TextBox243 = New DataDynamics.ActiveReports.TextBox()
        Me.lblDueDate = New DataDynamics.ActiveReports.Label()
        Me.lblReference = New DataDynamics.ActiveReports.Label()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtAddressDetail = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountInWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtCity = New DataDynamics.ActiveReports.TextBox()
        Me.txtClient = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtClientCopy = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyFooter = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyInfo = New DataDynamics.ActiveReports.TextBox()
        Me.txtCompanyName = New DataDynamics.ActiveReports.TextBox()
        Me.txtDueDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtReference = New DataDynamics.ActiveReports.TextBox()
        Me.txtVatNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtQty = New DataDynamics.ActiveReports.TextBox()
        Me.txtUnit = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtName = New DataDynamics.ActiveReports.TextBox()
        Me.txtNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtVat = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountDue = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmountText = New DataDynamics.ActiveReports.TextBox()
        Me.txtFreight = New DataDynamics.ActiveReports.TextBox()
        Me.txtImportTariffNumberCode1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtLine4Frt = New DataDynamics.ActiveReports.TextBox()
        Me.txtLine4ModT = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineAmountAccount = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineAmountGPCS = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineAmountGSTax = New DataDynamics.ActiveReports.CheckBox()
        Me.txtLineAmountLineAllowance = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineAmountNumberOfDecimals = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineAmountPSTax = New DataDynamics.ActiveReports.CheckBox()
        Me.txtLineAmountProductTax = New DataDynamics.ActiveReports.CheckBox()
        Me.txtLineAmountRegister = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineAmountSerialReferenceNumber = New DataDynamics.ActiveReports.Picture()
        Me.txtLineAmountServiceCodeLine1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineAmountServiceCodeLine2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtLineAmountTag = New DataDynamics.ActiveReports.CheckBox()
        Me.txtLineAmountUnitOfMeasurement = New DataDynamics.ActiveReports.TextBox()
        Me.txtNetAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtRate = New DataDynamics.ActiveReports.TextBox()
        Me.txtRemarks = New DataDynamics.ActiveReports.TextBox()
        Me.txtSubtotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtTax = New DataDynamics.ActiveReports.TextBox()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SpecialDiscountBox, Me.NetTotalBox, Me.txtAddress, Me.txtDate, Me.lblDate, Me.FieldBox01, Me.FieldBox02, Me.FieldBox03, Me.FieldBox04, Me.FieldBox05, Me.FieldBox06, Me.FieldBox07, Me.FieldBox08, Me.FieldBox09, Me.FieldBox10, Me.FieldBox11, Me.FieldBox12, Me.FieldBox13, Me.FieldBox14, Me.FieldBox15, Me.FieldBox16, Me.FieldBox17, Me.FieldBox18, Me.FieldBox19, Me.FieldBox20, Me.FieldBox21, Me.FieldBox22, Me.FieldBox23, Me.FieldBox24, Me.FieldBox25, Me.FieldBox26, Me.FieldBox27, Me.FieldBox28, Me.FieldBox29, Me.FieldBox30, Me.FieldBox31, Me.FieldBox32, Me.FieldBox33, Me.LblCodeBanque, Me.TextBox243, Me.lblDueDate, Me.lblReference, Me.picLogo, Me.txtAddressDetail, Me.txtAmountInWords, Me.txtCity, Me.txtClient, Me.txtClientAddress, Me.txtClientCopy, Me.txtCompanyFooter, Me.txtCompanyInfo, Me.txtCompanyName, Me.txtDueDate, Me.txtNotes, Me.txtPhone, Me.txtReference, Me.txtVatNumber})
        Me.PageHeader1.Height = 4.23!
        Me.PageHeader1.Name = "PageHeader1"
        Me.SpecialDiscountBox.Name = "SpecialDiscountBox"
        Me.SpecialDiscountBox.Left = 0.00!
        Me.SpecialDiscountBox.Top = 0.00!
        Me.SpecialDiscountBox.Width = 2.40!
        Me.SpecialDiscountBox.Height = 0.2!
        Me.NetTotalBox.Name = "NetTotalBox"
        Me.NetTotalBox.Left = 2.50!
        Me.NetTotalBox.Top = 0.00!
        Me.NetTotalBox.Width = 2.40!
        Me.NetTotalBox.Height = 0.2!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 5.00!
        Me.txtAddress.Top = 0.00!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.2!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Left = 0.00!
        Me.txtDate.Top = 0.22!
        Me.txtDate.Width = 2.40!
        Me.txtDate.Height = 0.2!
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Left = 2.50!
        Me.lblDate.Top = 0.22!
        Me.lblDate.Width = 2.40!
        Me.lblDate.Height = 0.2!
        Me.FieldBox01.Name = "FieldBox01"
        Me.FieldBox01.Left = 5.00!
        Me.FieldBox01.Top = 0.22!
        Me.FieldBox01.Width = 2.40!
        Me.FieldBox01.Height = 0.2!
        Me.FieldBox02.Name = "FieldBox02"
        Me.FieldBox02.Left = 0.00!
        Me.FieldBox02.Top = 0.44!
        Me.FieldBox02.Width = 2.40!
        Me.FieldBox02.Height = 0.2!
        Me.FieldBox03.Name = "FieldBox03"
        Me.FieldBox03.Left = 2.50!
        Me.FieldBox03.Top = 0.44!
        Me.FieldBox03.Width = 2.40!
        Me.FieldBox03.Height = 0.2!
        Me.FieldBox04.Name = "FieldBox04"
        Me.FieldBox04.Left = 5.00!
        Me.FieldBox04.Top = 0.44!
        Me.FieldBox04.Width = 2.40!
        Me.FieldBox04.Height = 0.2!
        Me.FieldBox05.Name = "FieldBox05"
        Me.FieldBox05.Left = 0.00!
        Me.FieldBox05.Top = 0.66!
        Me.FieldBox05.Width = 2.40!
        Me.FieldBox05.Height = 0.2!
        Me.FieldBox06.Name = "FieldBox06"
        Me.FieldBox06.Left = 2.50!
        Me.FieldBox06.Top = 0.66!
        Me.FieldBox06.Width = 2.40!
        Me.FieldBox06.Height = 0.2!
        Me.FieldBox07.Name = "FieldBox07"
        Me.FieldBox07.Left = 5.00!
        Me.FieldBox07.Top = 0.66!
        Me.FieldBox07.Width = 2.40!
        Me.FieldBox07.Height = 0.2!
        Me.FieldBox08.Name = "FieldBox08"
        Me.FieldBox08.Left = 0.00!
        Me.FieldBox08.Top = 0.88!
        Me.FieldBox08.Width = 2.40!
        Me.FieldBox08.Height = 0.2!
        Me.FieldBox09.Name = "FieldBox09"
        Me.FieldBox09.Left = 2.50!
        Me.FieldBox09.Top = 0.88!
        Me.FieldBox09.Width = 2.40!
        Me.FieldBox09.Height = 0.2!
        Me.FieldBox10.Name = "FieldBox10"
        Me.FieldBox10.Left = 5.00!
        Me.FieldBox10.Top = 0.88!
        Me.FieldBox10.Width = 2.40!
        Me.FieldBox10.Height = 0.2!
        Me.FieldBox11.Name = "FieldBox11"
        Me.FieldBox11.Left = 0.00!
        Me.FieldBox11.Top = 1.10!
        Me.FieldBox11.Width = 2.40!
        Me.FieldBox11.Height = 0.2!
        Me.FieldBox12.Name = "FieldBox12"
        Me.FieldBox12.Left = 2.50!
        Me.FieldBox12.Top = 1.10!
        Me.FieldBox12.Width = 2.40!
        Me.FieldBox12.Height = 0.2!
        Me.FieldBox13.Name = "FieldBox13"
        Me.FieldBox13.Left = 5.00!
        Me.FieldBox13.Top = 1.10!
        Me.FieldBox13.Width = 2.40!
        Me.FieldBox13.Height = 0.2!
        Me.FieldBox14.Name = "FieldBox14"
        Me.FieldBox14.Left = 0.00!
        Me.FieldBox14.Top = 1.32!
        Me.FieldBox14.Width = 2.40!
        Me.FieldBox14.Height = 0.2!
        Me.FieldBox15.Name = "FieldBox15"
        Me.FieldBox15.Left = 2.50!
        Me.FieldBox15.Top = 1.32!
        Me.FieldBox15.Width = 2.40!
        Me.FieldBox15.Height = 0.2!
        Me.FieldBox16.Name = "FieldBox16"
        Me.FieldBox16.Left = 5.00!
        Me.FieldBox16.Top = 1.32!
        Me.FieldBox16.Width = 2.40!
        Me.FieldBox16.Height = 0.2!
        Me.FieldBox17.Name = "FieldBox17"
        Me.FieldBox17.Left = 0.00!
        Me.FieldBox17.Top = 1.54!
        Me.FieldBox17.Width = 2.40!
        Me.FieldBox17.Height = 0.2!
        Me.FieldBox18.Name = "FieldBox18"
        Me.FieldBox18.Left = 2.50!
        Me.FieldBox18.Top = 1.54!
        Me.FieldBox18.Width = 2.40!
        Me.FieldBox18.Height = 0.2!
        Me.FieldBox19.Name = "FieldBox19"
        Me.FieldBox19.Left = 5.00!
        Me.FieldBox19.Top = 1.54!
        Me.FieldBox19.Width = 2.40!
        Me.FieldBox19.Height = 0.2!
        Me.FieldBox20.Name = "FieldBox20"
        Me.FieldBox20.Left = 0.00!
        Me.FieldBox20.Top = 1.76!
        Me.FieldBox20.Width = 2.40!
        Me.FieldBox20.Height = 0.2!
        Me.FieldBox21.Name = "FieldBox21"
        Me.FieldBox21.Left = 2.50!
        Me.FieldBox21.Top = 1.76!
        Me.FieldBox21.Width = 2.40!
        Me.FieldBox21.Height = 0.2!
        Me.FieldBox22.Name = "FieldBox22"
        Me.FieldBox22.Left = 5.00!
        Me.FieldBox22.Top = 1.76!
        Me.FieldBox22.Width = 2.40!
        Me.FieldBox22.Height = 0.2!
        Me.FieldBox23.Name = "FieldBox23"
        Me.FieldBox23.Left = 0.00!
        Me.FieldBox23.Top = 1.98!
        Me.FieldBox23.Width = 2.40!
        Me.FieldBox23.Height = 0.2!
        Me.FieldBox24.Name = "FieldBox24"
        Me.FieldBox24.Left = 2.50!
        Me.FieldBox24.Top = 1.98!
        Me.FieldBox24.Width = 2.40!
        Me.FieldBox24.Height = 0.2!
        Me.FieldBox25.Name = "FieldBox25"
        Me.FieldBox25.Left = 5.00!
        Me.FieldBox25.Top = 1.98!
        Me.FieldBox25.Width = 2.40!
        Me.FieldBox25.Height = 0.2!
        Me.FieldBox26.Name = "FieldBox26"
        Me.FieldBox26.Left = 0.00!
        Me.FieldBox26.Top = 2.20!
        Me.FieldBox26.Width = 2.40!
        Me.FieldBox26.Height = 0.2!
        Me.FieldBox27.Name = "FieldBox27"
        Me.FieldBox27.Left = 2.50!
        Me.FieldBox27.Top = 2.20!
        Me.FieldBox27.Width = 2.40!
        Me.FieldBox27.Height = 0.2!
        Me.FieldBox28.Name = "FieldBox28"
        Me.FieldBox28.Left = 5.00!
        Me.FieldBox28.Top = 2.20!
        Me.FieldBox28.Width = 2.40!
        Me.FieldBox28.Height = 0.2!
        Me.FieldBox29.Name = "FieldBox29"
        Me.FieldBox29.Left = 0.00!
        Me.FieldBox29.Top = 2.42!
        Me.FieldBox29.Width = 2.40!
        Me.FieldBox29.Height = 0.2!
        Me.FieldBox30.Name = "FieldBox30"
        Me.FieldBox30.Left = 2.50!
        Me.FieldBox30.Top = 2.42!
        Me.FieldBox30.Width = 2.40!
        Me.FieldBox30.Height = 0.2!
        Me.FieldBox31.Name = "FieldBox31"
        Me.FieldBox31.Left = 5.00!
        Me.FieldBox31.Top = 2.42!
        Me.FieldBox31.Width = 2.40!
        Me.FieldBox31.Height = 0.2!
        Me.FieldBox32.Name = "FieldBox32"
        Me.FieldBox32.Left = 0.00!
        Me.FieldBox32.Top = 2.64!
        Me.FieldBox32.Width = 2.40!
        Me.FieldBox32.Height = 0.2!
        Me.FieldBox33.Name = "FieldBox33"
        Me.FieldBox33.Left = 2.50!
        Me.FieldBox33.Top = 2.64!
        Me.FieldBox33.Width = 2.40!
        Me.FieldBox33.Height = 0.2!
        Me.LblCodeBanque.Name = "LblCodeBanque"
        Me.LblCodeBanque.Left = 5.00!
        Me.LblCodeBanque.Top = 2.64!
        Me.LblCodeBanque.Width = 2.40!
        Me.LblCodeBanque.Height = 0.2!
        Me.TextBox243.Name = "TextBox243"
        Me.TextBox243.Left = 0.00!
        Me.TextBox243.Top = 2.86!
        Me.TextBox243.Width = 2.40!
        Me.TextBox243.Height = 0.2!
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Left = 2.50!
        Me.lblDueDate.Top = 2.86!
        Me.lblDueDate.Width = 2.40!
        Me.lblDueDate.Height = 0.2!
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Left = 5.00!
        Me.lblReference.Top = 2.86!
        Me.lblReference.Width = 2.40!
        Me.lblReference.Height = 0.2!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 3.08!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.2!
        Me.txtAddressDetail.Name = "txtAddressDetail"
        Me.txtAddressDetail.Left = 2.50!
        Me.txtAddressDetail.Top = 3.08!
        Me.txtAddressDetail.Width = 2.40!
        Me.txtAddressDetail.Height = 0.2!
        Me.txtAmountInWords.Name = "txtAmountInWords"
        Me.txtAmountInWords.Left = 5.00!
        Me.txtAmountInWords.Top = 3.08!
        Me.txtAmountInWords.Width = 2.40!
        Me.txtAmountInWords.Height = 0.2!
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Left = 0.00!
        Me.txtCity.Top = 3.30!
        Me.txtCity.Width = 2.40!
        Me.txtCity.Height = 0.2!
        Me.txtClient.Name = "txtClient"
        Me.txtClient.Left = 2.50!
        Me.txtClient.Top = 3.30!
        Me.txtClient.Width = 2.40!
        Me.txtClient.Height = 0.2!
        Me.txtClientAddress.Name = "txtClientAddress"
        Me.txtClientAddress.Left = 5.00!
        Me.txtClientAddress.Top = 3.30!
        Me.txtClientAddress.Width = 2.40!
        Me.txtClientAddress.Height = 0.2!
        Me.txtClientCopy.Name = "txtClientCopy"
        Me.txtClientCopy.Left = 0.00!
        Me.txtClientCopy.Top = 3.52!
        Me.txtClientCopy.Width = 2.40!
        Me.txtClientCopy.Height = 0.2!
        Me.txtCompanyFooter.Name = "txtCompanyFooter"
        Me.txtCompanyFooter.Left = 2.50!
        Me.txtCompanyFooter.Top = 3.52!
        Me.txtCompanyFooter.Width = 2.40!
        Me.txtCompanyFooter.Height = 0.2!
        Me.txtCompanyInfo.Name = "txtCompanyInfo"
        Me.txtCompanyInfo.Left = 5.00!
        Me.txtCompanyInfo.Top = 3.52!
        Me.txtCompanyInfo.Width = 2.40!
        Me.txtCompanyInfo.Height = 0.2!
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Left = 0.00!
        Me.txtCompanyName.Top = 3.74!
        Me.txtCompanyName.Width = 2.40!
        Me.txtCompanyName.Height = 0.2!
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Left = 2.50!
        Me.txtDueDate.Top = 3.74!
        Me.txtDueDate.Width = 2.40!
        Me.txtDueDate.Height = 0.2!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Left = 5.00!
        Me.txtNotes.Top = 3.74!
        Me.txtNotes.Width = 2.40!
        Me.txtNotes.Height = 0.2!
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Left = 0.00!
        Me.txtPhone.Top = 3.96!
        Me.txtPhone.Width = 2.40!
        Me.txtPhone.Height = 0.2!
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Left = 2.50!
        Me.txtReference.Top = 3.96!
        Me.txtReference.Width = 2.40!
        Me.txtReference.Height = 0.2!
        Me.txtVatNumber.Name = "txtVatNumber"
        Me.txtVatNumber.Left = 5.00!
        Me.txtVatNumber.Top = 3.96!
        Me.txtVatNumber.Width = 2.40!
        Me.txtVatNumber.Height = 0.2!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtQty, Me.txtUnit, Me.txtPrice, Me.txtAmount, Me.txtName, Me.txtNo, Me.txtVat})
        Me.Detail1.Height = 0.71!
        Me.Detail1.Name = "Detail1"
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Left = 0.00!
        Me.txtQty.Top = 0.00!
        Me.txtQty.Width = 2.40!
        Me.txtQty.Height = 0.2!
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Left = 2.50!
        Me.txtUnit.Top = 0.00!
        Me.txtUnit.Width = 2.40!
        Me.txtUnit.Height = 0.2!
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Left = 5.00!
        Me.txtPrice.Top = 0.00!
        Me.txtPrice.Width = 2.40!
        Me.txtPrice.Height = 0.2!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Left = 0.00!
        Me.txtAmount.Top = 0.22!
        Me.txtAmount.Width = 2.40!
        Me.txtAmount.Height = 0.2!
        Me.txtName.Name = "txtName"
        Me.txtName.Left = 2.50!
        Me.txtName.Top = 0.22!
        Me.txtName.Width = 2.40!
        Me.txtName.Height = 0.2!
        Me.txtNo.Name = "txtNo"
        Me.txtNo.Left = 5.00!
        Me.txtNo.Top = 0.22!
        Me.txtNo.Width = 2.40!
        Me.txtNo.Height = 0.2!
        Me.txtVat.Name = "txtVat"
        Me.txtVat.Left = 0.00!
        Me.txtVat.Top = 0.44!
        Me.txtVat.Width = 2.40!
        Me.txtVat.Height = 0.2!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDiscount, Me.txtAmountDue, Me.txtAmountText, Me.txtFreight, Me.txtImportTariffNumberCode1, Me.txtInvoiceNumber, Me.txtLine4Frt, Me.txtLine4ModT, Me.txtLineAmount, Me.txtLineAmountAccount, Me.txtLineAmountGPCS, Me.txtLineAmountGSTax, Me.txtLineAmountLineAllowance, Me.txtLineAmountNumberOfDecimals, Me.txtLineAmountPSTax, Me.txtLineAmountProductTax, Me.txtLineAmountRegister, Me.txtLineAmountSerialReferenceNumber, Me.txtLineAmountServiceCodeLine1, Me.txtLineAmountServiceCodeLine2, Me.txtLineAmountTag, Me.txtLineAmountUnitOfMeasurement, Me.txtNetAmount, Me.txtRate, Me.txtRemarks, Me.txtSubtotal, Me.txtTax})
        Me.PageFooter1.Height = 2.03!
        Me.PageFooter1.Name = "PageFooter1"
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 0.00!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.2!
        Me.txtAmountDue.Name = "txtAmountDue"
        Me.txtAmountDue.Left = 2.50!
        Me.txtAmountDue.Top = 0.00!
        Me.txtAmountDue.Width = 2.40!
        Me.txtAmountDue.Height = 0.2!
        Me.txtAmountText.Name = "txtAmountText"
        Me.txtAmountText.Left = 5.00!
        Me.txtAmountText.Top = 0.00!
        Me.txtAmountText.Width = 2.40!
        Me.txtAmountText.Height = 0.2!
        Me.txtFreight.Name = "txtFreight"
        Me.txtFreight.Left = 0.00!
        Me.txtFreight.Top = 0.22!
        Me.txtFreight.Width = 2.40!
        Me.txtFreight.Height = 0.2!
        Me.txtImportTariffNumberCode1.Name = "txtImportTariffNumberCode1"
        Me.txtImportTariffNumberCode1.Left = 2.50!
        Me.txtImportTariffNumberCode1.Top = 0.22!
        Me.txtImportTariffNumberCode1.Width = 2.40!
        Me.txtImportTariffNumberCode1.Height = 0.2!
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Left = 5.00!
        Me.txtInvoiceNumber.Top = 0.22!
        Me.txtInvoiceNumber.Width = 2.40!
        Me.txtInvoiceNumber.Height = 0.2!
        Me.txtLine4Frt.Name = "txtLine4Frt"
        Me.txtLine4Frt.Left = 0.00!
        Me.txtLine4Frt.Top = 0.44!
        Me.txtLine4Frt.Width = 2.40!
        Me.txtLine4Frt.Height = 0.2!
        Me.txtLine4ModT.Name = "txtLine4ModT"
        Me.txtLine4ModT.Left = 2.50!
        Me.txtLine4ModT.Top = 0.44!
        Me.txtLine4ModT.Width = 2.40!
        Me.txtLine4ModT.Height = 0.2!
        Me.txtLineAmount.Name = "txtLineAmount"
        Me.txtLineAmount.Left = 5.00!
        Me.txtLineAmount.Top = 0.44!
        Me.txtLineAmount.Width = 2.40!
        Me.txtLineAmount.Height = 0.2!
        Me.txtLineAmountAccount.Name = "txtLineAmountAccount"
        Me.txtLineAmountAccount.Left = 0.00!
        Me.txtLineAmountAccount.Top = 0.66!
        Me.txtLineAmountAccount.Width = 2.40!
        Me.txtLineAmountAccount.Height = 0.2!
        Me.txtLineAmountGPCS.Name = "txtLineAmountGPCS"
        Me.txtLineAmountGPCS.Left = 2.50!
        Me.txtLineAmountGPCS.Top = 0.66!
        Me.txtLineAmountGPCS.Width = 2.40!
        Me.txtLineAmountGPCS.Height = 0.2!
        Me.txtLineAmountGSTax.Name = "txtLineAmountGSTax"
        Me.txtLineAmountGSTax.Left = 5.00!
        Me.txtLineAmountGSTax.Top = 0.66!
        Me.txtLineAmountGSTax.Width = 2.40!
        Me.txtLineAmountGSTax.Height = 0.2!
        Me.txtLineAmountLineAllowance.Name = "txtLineAmountLineAllowance"
        Me.txtLineAmountLineAllowance.Left = 0.00!
        Me.txtLineAmountLineAllowance.Top = 0.88!
        Me.txtLineAmountLineAllowance.Width = 2.40!
        Me.txtLineAmountLineAllowance.Height = 0.2!
        Me.txtLineAmountNumberOfDecimals.Name = "txtLineAmountNumberOfDecimals"
        Me.txtLineAmountNumberOfDecimals.Left = 2.50!
        Me.txtLineAmountNumberOfDecimals.Top = 0.88!
        Me.txtLineAmountNumberOfDecimals.Width = 2.40!
        Me.txtLineAmountNumberOfDecimals.Height = 0.2!
        Me.txtLineAmountPSTax.Name = "txtLineAmountPSTax"
        Me.txtLineAmountPSTax.Left = 5.00!
        Me.txtLineAmountPSTax.Top = 0.88!
        Me.txtLineAmountPSTax.Width = 2.40!
        Me.txtLineAmountPSTax.Height = 0.2!
        Me.txtLineAmountProductTax.Name = "txtLineAmountProductTax"
        Me.txtLineAmountProductTax.Left = 0.00!
        Me.txtLineAmountProductTax.Top = 1.10!
        Me.txtLineAmountProductTax.Width = 2.40!
        Me.txtLineAmountProductTax.Height = 0.2!
        Me.txtLineAmountRegister.Name = "txtLineAmountRegister"
        Me.txtLineAmountRegister.Left = 2.50!
        Me.txtLineAmountRegister.Top = 1.10!
        Me.txtLineAmountRegister.Width = 2.40!
        Me.txtLineAmountRegister.Height = 0.2!
        Me.txtLineAmountSerialReferenceNumber.Name = "txtLineAmountSerialReferenceNumber"
        Me.txtLineAmountSerialReferenceNumber.Left = 5.00!
        Me.txtLineAmountSerialReferenceNumber.Top = 1.10!
        Me.txtLineAmountSerialReferenceNumber.Width = 2.40!
        Me.txtLineAmountSerialReferenceNumber.Height = 0.2!
        Me.txtLineAmountServiceCodeLine1.Name = "txtLineAmountServiceCodeLine1"
        Me.txtLineAmountServiceCodeLine1.Left = 0.00!
        Me.txtLineAmountServiceCodeLine1.Top = 1.32!
        Me.txtLineAmountServiceCodeLine1.Width = 2.40!
        Me.txtLineAmountServiceCodeLine1.Height = 0.2!
        Me.txtLineAmountServiceCodeLine2.Name = "txtLineAmountServiceCodeLine2"
        Me.txtLineAmountServiceCodeLine2.Left = 2.50!
        Me.txtLineAmountServiceCodeLine2.Top = 1.32!
        Me.txtLineAmountServiceCodeLine2.Width = 2.40!
        Me.txtLineAmountServiceCodeLine2.Height = 0.2!
        Me.txtLineAmountTag.Name = "txtLineAmountTag"
        Me.txtLineAmountTag.Left = 5.00!
        Me.txtLineAmountTag.Top = 1.32!
        Me.txtLineAmountTag.Width = 2.40!
        Me.txtLineAmountTag.Height = 0.2!
        Me.txtLineAmountUnitOfMeasurement.Name = "txtLineAmountUnitOfMeasurement"
        Me.txtLineAmountUnitOfMeasurement.Left = 0.00!
        Me.txtLineAmountUnitOfMeasurement.Top = 1.54!
        Me.txtLineAmountUnitOfMeasurement.Width = 2.40!
        Me.txtLineAmountUnitOfMeasurement.Height = 0.2!
        Me.txtNetAmount.Name = "txtNetAmount"
        Me.txtNetAmount.Left = 2.50!
        Me.txtNetAmount.Top = 1.54!
        Me.txtNetAmount.Width = 2.40!
        Me.txtNetAmount.Height = 0.2!
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Left = 5.00!
        Me.txtRate.Top = 1.54!
        Me.txtRate.Width = 2.40!
        Me.txtRate.Height = 0.2!
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Left = 0.00!
        Me.txtRemarks.Top = 1.76!
        Me.txtRemarks.Width = 2.40!
        Me.txtRemarks.Height = 0.2!
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Left = 2.50!
        Me.txtSubtotal.Top = 1.76!
        Me.txtSubtotal.Width = 2.40!
        Me.txtSubtotal.Height = 0.2!
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Left = 5.00!
        Me.txtTax.Top = 1.76!
        Me.txtTax.Width = 2.40!
        Me.txtTax.Height = 0.2!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
    End Sub
End Class
