Partial Public Class arReceiptForm6Layer
    Inherits DataDynamics.ActiveReports.ActiveReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.txtTitle = New DataDynamics.ActiveReports.TextBox()
        Me.TxtHead = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeader = New DataDynamics.ActiveReports.TextBox()
        Me.Image5 = New DataDynamics.ActiveReports.Picture()
        Me.lbTitle = New DataDynamics.ActiveReports.Label()
        Me.txtMoqar = New DataDynamics.ActiveReports.TextBox()
        Me.txtMob = New DataDynamics.ActiveReports.TextBox()
        Me.txtTel = New DataDynamics.ActiveReports.TextBox()
        Me.txtEntVat = New DataDynamics.ActiveReports.TextBox()
        Me.txtVatNum = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeaderField1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeaderField2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeaderField3 = New DataDynamics.ActiveReports.TextBox()
        Me.lblEntrepreneur = New DataDynamics.ActiveReports.Label()
        Me.txtEntNameHead = New DataDynamics.ActiveReports.TextBox()
        Me.lblCustomer = New DataDynamics.ActiveReports.Label()
        Me.txtCustNameHead = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeaderField4 = New DataDynamics.ActiveReports.TextBox()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtItemT = New DataDynamics.ActiveReports.TextBox()
        Me.txtItemN = New DataDynamics.ActiveReports.TextBox()
        Me.txtCount = New DataDynamics.ActiveReports.TextBox()
        Me.txtPrice = New DataDynamics.ActiveReports.TextBox()
        Me.txtDisTot1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtItemTotal = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.txtPreBy = New DataDynamics.ActiveReports.TextBox()
        Me.imgSign1 = New DataDynamics.ActiveReports.Picture()
        Me.Img1 = New DataDynamics.ActiveReports.Picture()
        Me.txtReceived = New DataDynamics.ActiveReports.TextBox()
        Me.txtDelivery = New DataDynamics.ActiveReports.TextBox()
        Me.txtPayment = New DataDynamics.ActiveReports.TextBox()
        Me.txtRefuseDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtRefuse = New DataDynamics.ActiveReports.TextBox()
        Me.txtFooterField1 = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtHead, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMoqar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMob, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEntVat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVatNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeaderField1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeaderField2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeaderField3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEntrepreneur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEntNameHead, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustNameHead, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHeaderField4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisTot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtItemTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPreBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgSign1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReceived, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDelivery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefuseDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefuse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFooterField1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTitle, Me.TxtHead, Me.txtHeader, Me.Image5, Me.lbTitle, Me.txtMoqar, Me.txtMob, Me.txtTel, Me.txtEntVat, Me.txtVatNum, Me.txtHeaderField1, Me.txtHeaderField2, Me.txtHeaderField3, Me.lblEntrepreneur, Me.txtEntNameHead, Me.lblCustomer, Me.txtCustNameHead, Me.txtHeaderField4})
        Me.PageHeader.Height = 3.447917!
        Me.PageHeader.Name = "PageHeader"
        '
        'txtTitle
        '
        Me.txtTitle.Height = 0.2812501!
        Me.txtTitle.Left = 2.268701!
        Me.txtTitle.MultiLine = Global.Support.ResourceReader.ReadInt32(222116) <> 0
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.txtTitle.Text = "txtTitle"
        Me.txtTitle.Top = 2.517778!
        Me.txtTitle.Width = 3.304167!
        '
        'TxtHead
        '
        Me.TxtHead.Height = 0.2!
        Me.TxtHead.Left = 2.270833!
        Me.TxtHead.Name = "TxtHead"
        Me.TxtHead.Style = "font-size: 14pt; font-weight: bold; text-align: center"
        Me.TxtHead.Text = "TxtHead"
        Me.TxtHead.Top = 1.823611!
        Me.TxtHead.Width = 3.311111!
        '
        'txtHeader
        '
        Me.txtHeader.Height = 0.2!
        Me.txtHeader.Left = 2.270833!
        Me.txtHeader.Name = "txtHeader"
        Me.txtHeader.Style = "font-size: 14pt; font-weight: bold; text-align: center"
        Me.txtHeader.Text = ""
        Me.txtHeader.Top = 2.099236!
        Me.txtHeader.Width = 3.311111!
        '
        'Image5
        '
        Me.Image5.Height = Global.Support.ResourceReader.ReadSingle(222160)
        Me.Image5.Image = Nothing
        Me.Image5.ImageData = Nothing
        Me.Image5.Left = 0.02!
        Me.Image5.LineWeight = 0.0!
        Me.Image5.Name = "Image5"
        Me.Image5.SizeMode = CType(Global.Support.ResourceReader.ReadInt32(222172), DataDynamics.ActiveReports.SizeModes)
        Me.Image5.Top = 0.02!
        Me.Image5.Visible = Global.Support.ResourceReader.ReadInt32(222180) <> 0
        Me.Image5.Width = 1.75!
        '
        'lbTitle
        '
        Me.lbTitle.Height = 0.1875!
        Me.lbTitle.HyperLink = Nothing
        Me.lbTitle.Left = 7.311111!
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Style = "font-weight: bold"
        Me.lbTitle.Text = ""
        Me.lbTitle.Top = 3.088889!
        Me.lbTitle.Width = 0.4375!
        '
        'txtMoqar
        '
        Me.txtMoqar.Height = 0.1875!
        Me.txtMoqar.Left = 4.190972!
        Me.txtMoqar.MultiLine = Global.Support.ResourceReader.ReadInt32(222212) <> 0
        Me.txtMoqar.Name = "txtMoqar"
        Me.txtMoqar.Style = "text-align: center"
        Me.txtMoqar.Text = "txtMoqar"
        Me.txtMoqar.Top = 0.3937501!
        Me.txtMoqar.Width = 1.834722!
        '
        'txtMob
        '
        Me.txtMob.Height = 0.1875!
        Me.txtMob.Left = 6.068749!
        Me.txtMob.Name = "txtMob"
        Me.txtMob.Style = "font-size: 14pt; font-weight: bold; text-align: center"
        Me.txtMob.Text = "txtMob"
        Me.txtMob.Top = 0.4312499!
        Me.txtMob.Width = 1.931945!
        '
        'txtTel
        '
        Me.txtTel.Height = 0.1875!
        Me.txtTel.Left = 4.239583!
        Me.txtTel.MultiLine = Global.Support.ResourceReader.ReadInt32(222248) <> 0
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Style = "text-align: center"
        Me.txtTel.Text = "txtTel"
        Me.txtTel.Top = 0.5864584!
        Me.txtTel.Width = 1.786112!
        '
        'txtEntVat
        '
        Me.txtEntVat.Height = 0.1875!
        Me.txtEntVat.Left = 5.326389!
        Me.txtEntVat.Name = "txtEntVat"
        Me.txtEntVat.Style = ""
        Me.txtEntVat.Text = "txtEntVat"
        Me.txtEntVat.Top = 0.3131944!
        Me.txtEntVat.Width = 1.604167!
        '
        'txtVatNum
        '
        Me.txtVatNum.Height = 0.1875!
        Me.txtVatNum.Left = 6.555556!
        Me.txtVatNum.Name = "txtVatNum"
        Me.txtVatNum.Style = ""
        Me.txtVatNum.Text = ""
        Me.txtVatNum.Top = 0.3131944!
        Me.txtVatNum.Width = 1.444444!
        '
        'txtHeaderField1
        '
        Me.txtHeaderField1.Height = Global.Support.ResourceReader.ReadSingle(222292)
        Me.txtHeaderField1.Left = Global.Support.ResourceReader.ReadSingle(222296)
        Me.txtHeaderField1.Name = Global.Support.StringTable2.GetString(289509)
        Me.txtHeaderField1.Style = "font-size: 14pt; font-weight: bold; text-align: center"
        Me.txtHeaderField1.Text = Global.Support.StringTable2.GetString(289509)
        Me.txtHeaderField1.Top = Global.Support.ResourceReader.ReadSingle(222300)
        Me.txtHeaderField1.Width = Global.Support.ResourceReader.ReadSingle(222304)
        '
        'txtHeaderField2
        '
        Me.txtHeaderField2.Height = Global.Support.ResourceReader.ReadSingle(222308)
        Me.txtHeaderField2.Left = Global.Support.ResourceReader.ReadSingle(222312)
        Me.txtHeaderField2.Name = Global.Support.StringTable2.GetString(290404)
        Me.txtHeaderField2.Style = "font-weight: bold"
        Me.txtHeaderField2.Text = Global.Support.StringTable2.GetString(290404)
        Me.txtHeaderField2.Top = Global.Support.ResourceReader.ReadSingle(222316)
        Me.txtHeaderField2.Width = Global.Support.ResourceReader.ReadSingle(222320)
        '
        'txtHeaderField3
        '
        Me.txtHeaderField3.Height = Global.Support.ResourceReader.ReadSingle(222324)
        Me.txtHeaderField3.Left = Global.Support.ResourceReader.ReadSingle(222328)
        Me.txtHeaderField3.Name = Global.Support.StringTable2.GetString(289611)
        Me.txtHeaderField3.Style = "font-weight: bold"
        Me.txtHeaderField3.Text = Global.Support.StringTable2.GetString(289611)
        Me.txtHeaderField3.Top = Global.Support.ResourceReader.ReadSingle(222332)
        Me.txtHeaderField3.Width = Global.Support.ResourceReader.ReadSingle(222336)
        '
        'lblEntrepreneur
        '
        Me.lblEntrepreneur.Height = 0.1875!
        Me.lblEntrepreneur.HyperLink = Nothing
        Me.lblEntrepreneur.Left = 0.03055556!
        Me.lblEntrepreneur.Name = "lblEntrepreneur"
        Me.lblEntrepreneur.Style = "font-weight: bold"
        Me.lblEntrepreneur.Text = ""
        Me.lblEntrepreneur.Top = 3.1875!
        Me.lblEntrepreneur.Width = 1.6875!
        '
        'txtEntNameHead
        '
        Me.txtEntNameHead.Height = 0.1875!
        Me.txtEntNameHead.Left = 1.68055!
        Me.txtEntNameHead.Name = "txtEntNameHead"
        Me.txtEntNameHead.Style = ""
        Me.txtEntNameHead.Text = "txtEntNameHead"
        Me.txtEntNameHead.Top = 3.206945!
        Me.txtEntNameHead.Width = 3.180556!
        '
        'lblCustomer
        '
        Me.lblCustomer.Height = 0.1875!
        Me.lblCustomer.HyperLink = Nothing
        Me.lblCustomer.Left = 4.682639!
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Style = "font-weight: bold"
        Me.lblCustomer.Text = ""
        Me.lblCustomer.Top = 3.15625!
        Me.lblCustomer.Width = 1.6875!
        '
        'txtCustNameHead
        '
        Me.txtCustNameHead.Height = 0.1875!
        Me.txtCustNameHead.Left = 0.03055556!
        Me.txtCustNameHead.Name = "txtCustNameHead"
        Me.txtCustNameHead.Style = ""
        Me.txtCustNameHead.Text = "txtCustNameHead"
        Me.txtCustNameHead.Top = 3.177084!
        Me.txtCustNameHead.Width = 3.180556!
        '
        'txtHeaderField4
        '
        Me.txtHeaderField4.Height = Global.Support.ResourceReader.ReadSingle(222404)
        Me.txtHeaderField4.Left = Global.Support.ResourceReader.ReadSingle(222408)
        Me.txtHeaderField4.MultiLine = Global.Support.ResourceReader.ReadInt32(222412) <> 0
        Me.txtHeaderField4.Name = Global.Support.StringTable2.GetString(45335)
        Me.txtHeaderField4.Style = "text-align: center"
        Me.txtHeaderField4.Text = Global.Support.StringTable2.GetString(45335)
        Me.txtHeaderField4.Top = Global.Support.ResourceReader.ReadSingle(222416)
        Me.txtHeaderField4.Width = Global.Support.ResourceReader.ReadSingle(222420)
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = Global.Support.ResourceReader.ReadSingle(222424)
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtItemT, Me.txtItemN, Me.txtCount, Me.txtPrice, Me.txtDisTot1, Me.txtItemTotal})
        Me.Detail.Height = 0.1979167!
        Me.Detail.KeepTogether = Global.Support.ResourceReader.ReadInt32(222460) <> 0
        Me.Detail.Name = "Detail"
        '
        'txtItemT
        '
        Me.txtItemT.Height = 0.1875!
        Me.txtItemT.Left = 4.629861!
        Me.txtItemT.Name = "txtItemT"
        Me.txtItemT.Style = "text-align: right"
        Me.txtItemT.Text = "txtItemT"
        Me.txtItemT.Top = 0.0062501!
        Me.txtItemT.Width = 1.243056!
        '
        'txtItemN
        '
        Me.txtItemN.Height = 0.1875!
        Me.txtItemN.Left = 6.020833!
        Me.txtItemN.MultiLine = Global.Support.ResourceReader.ReadInt32(222488) <> 0
        Me.txtItemN.Name = "txtItemN"
        Me.txtItemN.Style = "text-align: right"
        Me.txtItemN.Text = "txtItemN"
        Me.txtItemN.Top = 0.0062501!
        Me.txtItemN.Width = 0.489236!
        '
        'txtCount
        '
        Me.txtCount.Height = 0.1875!
        Me.txtCount.Left = 5.9375!
        Me.txtCount.Name = "txtCount"
        Me.txtCount.Style = "text-align: right"
        Me.txtCount.Text = "txtCount"
        Me.txtCount.Top = 0.0062501!
        Me.txtCount.Width = 0.572918!
        '
        'txtPrice
        '
        Me.txtPrice.Height = 0.1875!
        Me.txtPrice.Left = 3.850694!
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.Style = "text-align: right"
        Me.txtPrice.Text = "txtPrice"
        Me.txtPrice.Top = 0.006944445!
        Me.txtPrice.Width = 0.75!
        '
        'txtDisTot1
        '
        Me.txtDisTot1.Height = 0.1875!
        Me.txtDisTot1.Left = 3.145833!
        Me.txtDisTot1.Name = "txtDisTot1"
        Me.txtDisTot1.Style = "text-align: right"
        Me.txtDisTot1.Text = "txtDisTot1"
        Me.txtDisTot1.Top = 0.006944445!
        Me.txtDisTot1.Width = 0.6875!
        '
        'txtItemTotal
        '
        Me.txtItemTotal.Height = 0.1875!
        Me.txtItemTotal.Left = 2.006944!
        Me.txtItemTotal.Name = "txtItemTotal"
        Me.txtItemTotal.Style = "text-align: right"
        Me.txtItemTotal.Text = "txtItemTotal"
        Me.txtItemTotal.Top = 0.0062501!
        Me.txtItemTotal.Width = 1.396527!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtPreBy, Me.imgSign1, Me.Img1, Me.txtReceived, Me.txtDelivery, Me.txtPayment, Me.txtRefuseDate, Me.txtRefuse, Me.txtFooterField1})
        Me.PageFooter.Height = 7.322917!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtPreBy
        '
        Me.txtPreBy.Height = 0.2!
        Me.txtPreBy.Left = 2.118056!
        Me.txtPreBy.Name = "txtPreBy"
        Me.txtPreBy.Style = Global.Support.StringTable2.GetString(301188)
        Me.txtPreBy.Text = "txtPreBy"
        Me.txtPreBy.Top = 7.083333!
        Me.txtPreBy.Width = 1.590278!
        '
        'imgSign1
        '
        Me.imgSign1.Height = 0.65625!
        Me.imgSign1.Image = Nothing
        Me.imgSign1.ImageData = Nothing
        Me.imgSign1.Left = 2.027778!
        Me.imgSign1.Name = "imgSign1"
        Me.imgSign1.SizeMode = CType(Global.Support.ResourceReader.ReadInt32(222632), DataDynamics.ActiveReports.SizeModes)
        Me.imgSign1.Top = 6.403473!
        Me.imgSign1.Visible = False
        Me.imgSign1.Width = 1.729167!
        '
        'Img1
        '
        Me.Img1.Height = 0.7083333!
        Me.Img1.Image = Nothing
        Me.Img1.ImageData = Nothing
        Me.Img1.Left = 0.01388889!
        Me.Img1.Name = "Img1"
        Me.Img1.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        Me.Img1.Top = 0.007638887!
        Me.Img1.Width = 7.486111!
        '
        'txtReceived
        '
        Me.txtReceived.Height = 0.2!
        Me.txtReceived.Left = 2.118056!
        Me.txtReceived.Name = "txtReceived"
        Me.txtReceived.Style = Global.Support.StringTable2.GetString(301919)
        Me.txtReceived.Text = "txtReceived"
        Me.txtReceived.Top = 7.083333!
        Me.txtReceived.Width = 1.590278!
        '
        'txtDelivery
        '
        Me.txtDelivery.Height = 0.2!
        Me.txtDelivery.Left = 2.118056!
        Me.txtDelivery.Name = "txtDelivery"
        Me.txtDelivery.Style = Global.Support.StringTable2.GetString(301919)
        Me.txtDelivery.Text = "txtDelivery"
        Me.txtDelivery.Top = 7.083333!
        Me.txtDelivery.Width = 1.590278!
        '
        'txtPayment
        '
        Me.txtPayment.Height = 0.2!
        Me.txtPayment.Left = 2.118056!
        Me.txtPayment.Name = "txtPayment"
        Me.txtPayment.Style = Global.Support.StringTable2.GetString(301919)
        Me.txtPayment.Text = "txtPayment"
        Me.txtPayment.Top = 7.083333!
        Me.txtPayment.Width = 1.590278!
        '
        'txtRefuseDate
        '
        Me.txtRefuseDate.Height = 0.2!
        Me.txtRefuseDate.Left = 2.118056!
        Me.txtRefuseDate.Name = "txtRefuseDate"
        Me.txtRefuseDate.Style = Global.Support.StringTable2.GetString(301919)
        Me.txtRefuseDate.Text = "txtRefuseDate"
        Me.txtRefuseDate.Top = 7.083333!
        Me.txtRefuseDate.Width = 1.590278!
        '
        'txtRefuse
        '
        Me.txtRefuse.Height = 0.2!
        Me.txtRefuse.Left = 2.118056!
        Me.txtRefuse.Name = "txtRefuse"
        Me.txtRefuse.Style = Global.Support.StringTable2.GetString(301919)
        Me.txtRefuse.Text = "txtRefuse"
        Me.txtRefuse.Top = 7.083333!
        Me.txtRefuse.Width = 1.590278!
        '
        'txtFooterField1
        '
        Me.txtFooterField1.Height = Global.Support.ResourceReader.ReadSingle(222748)
        Me.txtFooterField1.Left = Global.Support.ResourceReader.ReadSingle(222752)
        Me.txtFooterField1.Name = Global.Support.StringTable2.GetString(13134)
        Me.txtFooterField1.Style = Global.Support.StringTable2.GetString(300966)
        Me.txtFooterField1.Text = Global.Support.StringTable2.GetString(13134)
        Me.txtFooterField1.Top = Global.Support.ResourceReader.ReadSingle(222756)
        Me.txtFooterField1.Visible = Global.Support.ResourceReader.ReadInt32(222760) <> 0
        Me.txtFooterField1.Width = Global.Support.ResourceReader.ReadSingle(222764)
        '
        'arReceiptForm6Layer
        '
        Me.MasterReport = Global.Support.ResourceReader.ReadInt32(222768) <> 0
        Me.PageSettings.PaperHeight = CType(8.264!, Single)
        Me.PageSettings.PaperWidth = CType(11.69!, Single)
        Me.PrintWidth = 11.57639!
        Me.ReceiptTextBox01 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox02 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox03 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox04 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox05 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox06 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox07 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox08 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox09 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox11 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox12 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox13 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox14 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox15 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox16 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox17 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox19 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox20 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox21 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox22 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox23 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox24 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox25 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox26 = New DataDynamics.ActiveReports.TextBox()
        Me.ReceiptTextBox27 = New DataDynamics.ActiveReports.TextBox()
        Me.txtHeading = New DataDynamics.ActiveReports.TextBox()
        Me.txtAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtCaption = New DataDynamics.ActiveReports.TextBox()
        Me.txtCaptionValue = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtParty = New DataDynamics.ActiveReports.TextBox()
        Me.txtPartyDetail = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtPartyAddress = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentMode = New DataDynamics.ActiveReports.TextBox()
        Me.txtBankName = New DataDynamics.ActiveReports.TextBox()
        Me.txtNarration = New DataDynamics.ActiveReports.TextBox()
        Me.txtWords = New DataDynamics.ActiveReports.TextBox()
        Me.txtDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtChequeDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtDesc = New DataDynamics.ActiveReports.TextBox()
        Me.txtQuantity = New DataDynamics.ActiveReports.TextBox()
        Me.txtDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.picLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtFooterOption = New DataDynamics.ActiveReports.TextBox()
        Me.txtSubTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtAfterDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtSpecialDiscount = New DataDynamics.ActiveReports.TextBox()
        Me.txtVatAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtGrandTotal = New DataDynamics.ActiveReports.TextBox()
        Me.txtGrandTotalText = New DataDynamics.ActiveReports.TextBox()
        Me.picSignature = New DataDynamics.ActiveReports.Picture()
        '
        'PageHeader: the controls that the code fills
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.ReceiptTextBox01, Me.ReceiptTextBox02, Me.ReceiptTextBox03, Me.ReceiptTextBox04, Me.ReceiptTextBox05, Me.ReceiptTextBox06, Me.ReceiptTextBox07, Me.ReceiptTextBox08, Me.ReceiptTextBox09, Me.ReceiptTextBox11, Me.ReceiptTextBox12, Me.ReceiptTextBox13, Me.ReceiptTextBox14, Me.ReceiptTextBox15, Me.ReceiptTextBox16, Me.ReceiptTextBox17, Me.ReceiptTextBox19, Me.ReceiptTextBox20, Me.ReceiptTextBox21, Me.ReceiptTextBox22, Me.ReceiptTextBox23, Me.ReceiptTextBox24, Me.ReceiptTextBox25, Me.ReceiptTextBox26, Me.ReceiptTextBox27})
        Me.PageHeader.Height = 5.70!
        Me.ReceiptTextBox01.Name = "ReceiptTextBox01"
        Me.ReceiptTextBox01.Left = 0.00!
        Me.ReceiptTextBox01.Top = 3.45!
        Me.ReceiptTextBox01.Width = 2.40!
        Me.ReceiptTextBox01.Height = 0.20!
        Me.ReceiptTextBox02.Name = "ReceiptTextBox02"
        Me.ReceiptTextBox02.Left = 2.50!
        Me.ReceiptTextBox02.Top = 3.45!
        Me.ReceiptTextBox02.Width = 2.40!
        Me.ReceiptTextBox02.Height = 0.20!
        Me.ReceiptTextBox03.Name = "ReceiptTextBox03"
        Me.ReceiptTextBox03.Left = 5.00!
        Me.ReceiptTextBox03.Top = 3.45!
        Me.ReceiptTextBox03.Width = 2.40!
        Me.ReceiptTextBox03.Height = 0.20!
        Me.ReceiptTextBox04.Name = "ReceiptTextBox04"
        Me.ReceiptTextBox04.Left = 0.00!
        Me.ReceiptTextBox04.Top = 3.70!
        Me.ReceiptTextBox04.Width = 2.40!
        Me.ReceiptTextBox04.Height = 0.20!
        Me.ReceiptTextBox05.Name = "ReceiptTextBox05"
        Me.ReceiptTextBox05.Left = 2.50!
        Me.ReceiptTextBox05.Top = 3.70!
        Me.ReceiptTextBox05.Width = 2.40!
        Me.ReceiptTextBox05.Height = 0.20!
        Me.ReceiptTextBox06.Name = "ReceiptTextBox06"
        Me.ReceiptTextBox06.Left = 5.00!
        Me.ReceiptTextBox06.Top = 3.70!
        Me.ReceiptTextBox06.Width = 2.40!
        Me.ReceiptTextBox06.Height = 0.20!
        Me.ReceiptTextBox07.Name = "ReceiptTextBox07"
        Me.ReceiptTextBox07.Left = 0.00!
        Me.ReceiptTextBox07.Top = 3.95!
        Me.ReceiptTextBox07.Width = 2.40!
        Me.ReceiptTextBox07.Height = 0.20!
        Me.ReceiptTextBox08.Name = "ReceiptTextBox08"
        Me.ReceiptTextBox08.Left = 2.50!
        Me.ReceiptTextBox08.Top = 3.95!
        Me.ReceiptTextBox08.Width = 2.40!
        Me.ReceiptTextBox08.Height = 0.20!
        Me.ReceiptTextBox09.Name = "ReceiptTextBox09"
        Me.ReceiptTextBox09.Left = 5.00!
        Me.ReceiptTextBox09.Top = 3.95!
        Me.ReceiptTextBox09.Width = 2.40!
        Me.ReceiptTextBox09.Height = 0.20!
        Me.ReceiptTextBox11.Name = "ReceiptTextBox11"
        Me.ReceiptTextBox11.Left = 0.00!
        Me.ReceiptTextBox11.Top = 4.20!
        Me.ReceiptTextBox11.Width = 2.40!
        Me.ReceiptTextBox11.Height = 0.20!
        Me.ReceiptTextBox12.Name = "ReceiptTextBox12"
        Me.ReceiptTextBox12.Left = 2.50!
        Me.ReceiptTextBox12.Top = 4.20!
        Me.ReceiptTextBox12.Width = 2.40!
        Me.ReceiptTextBox12.Height = 0.20!
        Me.ReceiptTextBox13.Name = "ReceiptTextBox13"
        Me.ReceiptTextBox13.Left = 5.00!
        Me.ReceiptTextBox13.Top = 4.20!
        Me.ReceiptTextBox13.Width = 2.40!
        Me.ReceiptTextBox13.Height = 0.20!
        Me.ReceiptTextBox14.Name = "ReceiptTextBox14"
        Me.ReceiptTextBox14.Left = 0.00!
        Me.ReceiptTextBox14.Top = 4.45!
        Me.ReceiptTextBox14.Width = 2.40!
        Me.ReceiptTextBox14.Height = 0.20!
        Me.ReceiptTextBox15.Name = "ReceiptTextBox15"
        Me.ReceiptTextBox15.Left = 2.50!
        Me.ReceiptTextBox15.Top = 4.45!
        Me.ReceiptTextBox15.Width = 2.40!
        Me.ReceiptTextBox15.Height = 0.20!
        Me.ReceiptTextBox16.Name = "ReceiptTextBox16"
        Me.ReceiptTextBox16.Left = 5.00!
        Me.ReceiptTextBox16.Top = 4.45!
        Me.ReceiptTextBox16.Width = 2.40!
        Me.ReceiptTextBox16.Height = 0.20!
        Me.ReceiptTextBox17.Name = "ReceiptTextBox17"
        Me.ReceiptTextBox17.Left = 0.00!
        Me.ReceiptTextBox17.Top = 4.70!
        Me.ReceiptTextBox17.Width = 2.40!
        Me.ReceiptTextBox17.Height = 0.20!
        Me.ReceiptTextBox19.Name = "ReceiptTextBox19"
        Me.ReceiptTextBox19.Left = 2.50!
        Me.ReceiptTextBox19.Top = 4.70!
        Me.ReceiptTextBox19.Width = 2.40!
        Me.ReceiptTextBox19.Height = 0.20!
        Me.ReceiptTextBox20.Name = "ReceiptTextBox20"
        Me.ReceiptTextBox20.Left = 5.00!
        Me.ReceiptTextBox20.Top = 4.70!
        Me.ReceiptTextBox20.Width = 2.40!
        Me.ReceiptTextBox20.Height = 0.20!
        Me.ReceiptTextBox21.Name = "ReceiptTextBox21"
        Me.ReceiptTextBox21.Left = 0.00!
        Me.ReceiptTextBox21.Top = 4.95!
        Me.ReceiptTextBox21.Width = 2.40!
        Me.ReceiptTextBox21.Height = 0.20!
        Me.ReceiptTextBox22.Name = "ReceiptTextBox22"
        Me.ReceiptTextBox22.Left = 2.50!
        Me.ReceiptTextBox22.Top = 4.95!
        Me.ReceiptTextBox22.Width = 2.40!
        Me.ReceiptTextBox22.Height = 0.20!
        Me.ReceiptTextBox23.Name = "ReceiptTextBox23"
        Me.ReceiptTextBox23.Left = 5.00!
        Me.ReceiptTextBox23.Top = 4.95!
        Me.ReceiptTextBox23.Width = 2.40!
        Me.ReceiptTextBox23.Height = 0.20!
        Me.ReceiptTextBox24.Name = "ReceiptTextBox24"
        Me.ReceiptTextBox24.Left = 0.00!
        Me.ReceiptTextBox24.Top = 5.20!
        Me.ReceiptTextBox24.Width = 2.40!
        Me.ReceiptTextBox24.Height = 0.20!
        Me.ReceiptTextBox25.Name = "ReceiptTextBox25"
        Me.ReceiptTextBox25.Left = 2.50!
        Me.ReceiptTextBox25.Top = 5.20!
        Me.ReceiptTextBox25.Width = 2.40!
        Me.ReceiptTextBox25.Height = 0.20!
        Me.ReceiptTextBox26.Name = "ReceiptTextBox26"
        Me.ReceiptTextBox26.Left = 5.00!
        Me.ReceiptTextBox26.Top = 5.20!
        Me.ReceiptTextBox26.Width = 2.40!
        Me.ReceiptTextBox26.Height = 0.20!
        Me.ReceiptTextBox27.Name = "ReceiptTextBox27"
        Me.ReceiptTextBox27.Left = 0.00!
        Me.ReceiptTextBox27.Top = 5.45!
        Me.ReceiptTextBox27.Width = 2.40!
        Me.ReceiptTextBox27.Height = 0.20!
        '
        'Detail: the controls that the code fills
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtHeading, Me.txtAddress, Me.txtCaption, Me.txtCaptionValue, Me.txtNumber, Me.txtParty, Me.txtPartyDetail, Me.txtTotal, Me.txtPartyAddress, Me.txtPaymentMode, Me.txtBankName, Me.txtNarration, Me.txtWords, Me.txtDate, Me.txtChequeDate, Me.txtNo, Me.txtDesc, Me.txtQuantity, Me.txtDiscount})
        Me.Detail.Height = 1.95!
        Me.txtHeading.Name = "txtHeading"
        Me.txtHeading.Left = 0.00!
        Me.txtHeading.Top = 0.20!
        Me.txtHeading.Width = 2.40!
        Me.txtHeading.Height = 0.20!
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Left = 2.50!
        Me.txtAddress.Top = 0.20!
        Me.txtAddress.Width = 2.40!
        Me.txtAddress.Height = 0.20!
        Me.txtCaption.Name = "txtCaption"
        Me.txtCaption.Left = 5.00!
        Me.txtCaption.Top = 0.20!
        Me.txtCaption.Width = 2.40!
        Me.txtCaption.Height = 0.20!
        Me.txtCaptionValue.Name = "txtCaptionValue"
        Me.txtCaptionValue.Left = 0.00!
        Me.txtCaptionValue.Top = 0.45!
        Me.txtCaptionValue.Width = 2.40!
        Me.txtCaptionValue.Height = 0.20!
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Left = 2.50!
        Me.txtNumber.Top = 0.45!
        Me.txtNumber.Width = 2.40!
        Me.txtNumber.Height = 0.20!
        Me.txtParty.Name = "txtParty"
        Me.txtParty.Left = 5.00!
        Me.txtParty.Top = 0.45!
        Me.txtParty.Width = 2.40!
        Me.txtParty.Height = 0.20!
        Me.txtPartyDetail.Name = "txtPartyDetail"
        Me.txtPartyDetail.Left = 0.00!
        Me.txtPartyDetail.Top = 0.70!
        Me.txtPartyDetail.Width = 2.40!
        Me.txtPartyDetail.Height = 0.20!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Left = 2.50!
        Me.txtTotal.Top = 0.70!
        Me.txtTotal.Width = 2.40!
        Me.txtTotal.Height = 0.20!
        Me.txtPartyAddress.Name = "txtPartyAddress"
        Me.txtPartyAddress.Left = 5.00!
        Me.txtPartyAddress.Top = 0.70!
        Me.txtPartyAddress.Width = 2.40!
        Me.txtPartyAddress.Height = 0.20!
        Me.txtPaymentMode.Name = "txtPaymentMode"
        Me.txtPaymentMode.Left = 0.00!
        Me.txtPaymentMode.Top = 0.95!
        Me.txtPaymentMode.Width = 2.40!
        Me.txtPaymentMode.Height = 0.20!
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Left = 2.50!
        Me.txtBankName.Top = 0.95!
        Me.txtBankName.Width = 2.40!
        Me.txtBankName.Height = 0.20!
        Me.txtNarration.Name = "txtNarration"
        Me.txtNarration.Left = 5.00!
        Me.txtNarration.Top = 0.95!
        Me.txtNarration.Width = 2.40!
        Me.txtNarration.Height = 0.20!
        Me.txtWords.Name = "txtWords"
        Me.txtWords.Left = 0.00!
        Me.txtWords.Top = 1.20!
        Me.txtWords.Width = 2.40!
        Me.txtWords.Height = 0.20!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Left = 2.50!
        Me.txtDate.Top = 1.20!
        Me.txtDate.Width = 2.40!
        Me.txtDate.Height = 0.20!
        Me.txtChequeDate.Name = "txtChequeDate"
        Me.txtChequeDate.Left = 5.00!
        Me.txtChequeDate.Top = 1.20!
        Me.txtChequeDate.Width = 2.40!
        Me.txtChequeDate.Height = 0.20!
        Me.txtNo.Name = "txtNo"
        Me.txtNo.Left = 0.00!
        Me.txtNo.Top = 1.45!
        Me.txtNo.Width = 2.40!
        Me.txtNo.Height = 0.20!
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Left = 2.50!
        Me.txtDesc.Top = 1.45!
        Me.txtDesc.Width = 2.40!
        Me.txtDesc.Height = 0.20!
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Left = 5.00!
        Me.txtQuantity.Top = 1.45!
        Me.txtQuantity.Width = 2.40!
        Me.txtQuantity.Height = 0.20!
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Left = 0.00!
        Me.txtDiscount.Top = 1.70!
        Me.txtDiscount.Width = 2.40!
        Me.txtDiscount.Height = 0.20!
        '
        'PageFooter: the controls that the code fills
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.picLogo, Me.txtFooterOption, Me.txtSubTotal, Me.txtAfterDiscount, Me.txtSpecialDiscount, Me.txtVatAmount, Me.txtGrandTotal, Me.txtGrandTotalText, Me.picSignature})
        Me.PageFooter.Height = 8.07!
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Left = 0.00!
        Me.picLogo.Top = 7.32!
        Me.picLogo.Width = 2.40!
        Me.picLogo.Height = 0.20!
        Me.txtFooterOption.Name = "txtFooterOption"
        Me.txtFooterOption.Left = 2.50!
        Me.txtFooterOption.Top = 7.32!
        Me.txtFooterOption.Width = 2.40!
        Me.txtFooterOption.Height = 0.20!
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.Left = 5.00!
        Me.txtSubTotal.Top = 7.32!
        Me.txtSubTotal.Width = 2.40!
        Me.txtSubTotal.Height = 0.20!
        Me.txtAfterDiscount.Name = "txtAfterDiscount"
        Me.txtAfterDiscount.Left = 0.00!
        Me.txtAfterDiscount.Top = 7.57!
        Me.txtAfterDiscount.Width = 2.40!
        Me.txtAfterDiscount.Height = 0.20!
        Me.txtSpecialDiscount.Name = "txtSpecialDiscount"
        Me.txtSpecialDiscount.Left = 2.50!
        Me.txtSpecialDiscount.Top = 7.57!
        Me.txtSpecialDiscount.Width = 2.40!
        Me.txtSpecialDiscount.Height = 0.20!
        Me.txtVatAmount.Name = "txtVatAmount"
        Me.txtVatAmount.Left = 5.00!
        Me.txtVatAmount.Top = 7.57!
        Me.txtVatAmount.Width = 2.40!
        Me.txtVatAmount.Height = 0.20!
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.Left = 0.00!
        Me.txtGrandTotal.Top = 7.82!
        Me.txtGrandTotal.Width = 2.40!
        Me.txtGrandTotal.Height = 0.20!
        Me.txtGrandTotalText.Name = "txtGrandTotalText"
        Me.txtGrandTotalText.Left = 2.50!
        Me.txtGrandTotalText.Top = 7.82!
        Me.txtGrandTotalText.Width = 2.40!
        Me.txtGrandTotalText.Height = 0.20!
        Me.picSignature.Name = "picSignature"
        Me.picSignature.Left = 5.00!
        Me.picSignature.Top = 7.82!
        Me.picSignature.Width = 2.40!
        Me.picSignature.Height = 0.20!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("*[Language=ar]", "font-family: Arabic Transparent; font-size: 10pt; "))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("*[Language=en]", "font-family: Tahoma; font-size: 10pt; ", "font-family: Arabic Transparent; font-size: 10pt; "))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(".ar", "font-family: Arabic Transparent; font-size: 12pt; ", "font-family: Arabic Transparent; font-size: 10pt; "))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(".en", "font-family: Tahoma; font-size: 12pt; ", "font-family: Arabic Transparent; font-size: 10pt; "))
        CType(Me.txtTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtHead, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMoqar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMob, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEntVat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVatNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeaderField1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeaderField2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeaderField3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEntrepreneur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEntNameHead, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustNameHead, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHeaderField4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisTot1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtItemTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPreBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgSign1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReceived, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDelivery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefuseDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefuse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFooterField1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents txtTitle As DataDynamics.ActiveReports.TextBox
    Private WithEvents TxtHead As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtHeader As DataDynamics.ActiveReports.TextBox
    Private WithEvents Image5 As DataDynamics.ActiveReports.Picture
    Private WithEvents lbTitle As DataDynamics.ActiveReports.Label
    Private WithEvents txtMoqar As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMob As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTel As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtEntVat As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtVatNum As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtHeaderField1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtHeaderField2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtHeaderField3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblEntrepreneur As DataDynamics.ActiveReports.Label
    Private WithEvents txtEntNameHead As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblCustomer As DataDynamics.ActiveReports.Label
    Private WithEvents txtCustNameHead As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtHeaderField4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtItemT As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtItemN As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtCount As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtPrice As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDisTot1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtItemTotal As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtPreBy As DataDynamics.ActiveReports.TextBox
    Private WithEvents imgSign1 As DataDynamics.ActiveReports.Picture
    Private WithEvents Img1 As DataDynamics.ActiveReports.Picture
    Private WithEvents txtReceived As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDelivery As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtPayment As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtRefuseDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtRefuse As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtFooterField1 As DataDynamics.ActiveReports.TextBox
End Class
