Partial Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents DetailTextBoxOne As System.Windows.Forms.TextBox
    Friend WithEvents DetailButtonOne As System.Windows.Forms.Button
    Friend WithEvents DetailTextBoxTwo As System.Windows.Forms.TextBox
    Friend WithEvents DetailLabelOne As System.Windows.Forms.Label
    Friend WithEvents DetailCheckBoxOne As System.Windows.Forms.CheckBox
    Friend WithEvents DetailTextBoxThree As System.Windows.Forms.TextBox
    Friend WithEvents DetailLabelTwo As System.Windows.Forms.Label
    Friend WithEvents DetailGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DetailTextBoxFour As System.Windows.Forms.TextBox
    Friend WithEvents DetailButtonTwo As System.Windows.Forms.Button
    Friend WithEvents DetailLabelThree As System.Windows.Forms.Label
    Friend WithEvents DetailComboBoxOne As System.Windows.Forms.ComboBox
    Friend WithEvents DetailComboBoxTwo As System.Windows.Forms.ComboBox
    Friend WithEvents DetailLabelFour As System.Windows.Forms.Label
    Friend WithEvents DetailLabelFive As System.Windows.Forms.Label
    Friend WithEvents DetailLabelSix As System.Windows.Forms.Label
    Friend WithEvents DetailDatePickerOne As System.Windows.Forms.DateTimePicker
    Friend WithEvents DetailDatePickerTwo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DetailLabelSeven As System.Windows.Forms.Label
    Friend WithEvents DetailCheckBoxTwo As System.Windows.Forms.CheckBox
    Friend WithEvents DetailLabelEight As System.Windows.Forms.Label
    Friend WithEvents DetailDatePickerThree As System.Windows.Forms.DateTimePicker
    Friend WithEvents DetailCheckBoxThree As System.Windows.Forms.CheckBox
    Friend WithEvents DetailButtonThree As System.Windows.Forms.Button
    Friend WithEvents DetailComboBoxThree As System.Windows.Forms.ComboBox
    Friend WithEvents txtField1 As System.Windows.Forms.TextBox
    Friend WithEvents txtField2 As System.Windows.Forms.TextBox
    Friend WithEvents txtField3 As System.Windows.Forms.TextBox
    Friend WithEvents txtField4 As System.Windows.Forms.TextBox
    Friend WithEvents txtField5 As System.Windows.Forms.TextBox
    Friend WithEvents ctlExtra1 As System.Windows.Forms.TextBox
    Friend WithEvents ctlExtra2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtSelection As System.Windows.Forms.TextBox
    Friend WithEvents txtReference As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail2 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtLength As System.Windows.Forms.TextBox
    Friend WithEvents txtWidth As System.Windows.Forms.TextBox
    Friend WithEvents txtHeight As System.Windows.Forms.TextBox
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents txtEnquiryNo As System.Windows.Forms.TextBox
    Friend WithEvents txtQuotationDate As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxTotal As System.Windows.Forms.TextBox
    Friend WithEvents txtFreight As System.Windows.Forms.TextBox
    Friend WithEvents txtDeliveryTerms As System.Windows.Forms.TextBox
    Friend WithEvents txtInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtPostal As System.Windows.Forms.TextBox
    Friend WithEvents txtFooterNote As System.Windows.Forms.TextBox
    Friend WithEvents txtAmountDue As System.Windows.Forms.TextBox
    Friend WithEvents txtAdvance As System.Windows.Forms.TextBox
    Friend WithEvents txtDeductionAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtUsedValue As System.Windows.Forms.TextBox
    Friend WithEvents txtSocialContribution As System.Windows.Forms.TextBox
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents cmbPickCat As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPickQty As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPickDimension As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents cboPriceList As System.Windows.Forms.ComboBox
    Friend WithEvents cboBillingName As System.Windows.Forms.ComboBox
    Friend WithEvents cboLookup As System.Windows.Forms.ComboBox
    Friend WithEvents cbSalesPerson As System.Windows.Forms.ComboBox
    Friend WithEvents cbCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOrderNo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbContactPerson As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents cboTotalisation As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTaxOffice As System.Windows.Forms.ComboBox
    Friend WithEvents chkShowAll As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelection As System.Windows.Forms.CheckBox
    Friend WithEvents chkOverwrite As System.Windows.Forms.CheckBox
    Friend WithEvents chkBillingType As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoCalculate As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowVat As System.Windows.Forms.CheckBox
    Friend WithEvents chkOption As System.Windows.Forms.CheckBox
    Friend WithEvents chkLockColumn As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlternateSearch As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowOrderDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowClientMF As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowTerms As System.Windows.Forms.CheckBox
    Friend WithEvents chkReference As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowWarranty As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowStamp As System.Windows.Forms.CheckBox
    Friend WithEvents chkBanque As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowAccount As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptionA As System.Windows.Forms.CheckBox
    Friend WithEvents chkOptionB As System.Windows.Forms.CheckBox
    Friend WithEvents lblcaption As System.Windows.Forms.Label
    Friend WithEvents lblValidDays As System.Windows.Forms.Label
    Friend WithEvents pnlCodeLookup As System.Windows.Forms.Panel
    Friend WithEvents ctrlCodeDetail As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents dtpOrderDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents colGRdAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents busyIndicator As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents busyIndicator3 As DevComponents.DotNetBar.Controls.CircularProgress

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabDataMain = New DevComponents.DotNetBar.SuperTabControl()
        Me.superTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.superTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabItemData = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabItemPrint = New DevComponents.DotNetBar.SuperTabItem()
        Me.dgvData = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.viewer1 = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.busyIndicator = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.busyIndicator3 = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.pnlCodeLookup = New System.Windows.Forms.Panel()
        Me.ctrlCodeDetail = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.colGRdAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSearchProduct = New System.Windows.Forms.Button()
        Me.btnSearchCustomer = New System.Windows.Forms.Button()
        Me.btnEmployee = New System.Windows.Forms.Button()
        Me.btnMoveUp = New System.Windows.Forms.Button()
        Me.btnMoveDown = New System.Windows.Forms.Button()
        Me.DeleteButton = New System.Windows.Forms.Button()
        Me.MoveUpButton = New System.Windows.Forms.Button()
        Me.MoveDownButton = New System.Windows.Forms.Button()
        Me.txtQuotationId = New System.Windows.Forms.TextBox()
        Me.txtCustomerName = New System.Windows.Forms.TextBox()
        Me.txtCustomerId = New System.Windows.Forms.TextBox()
        Me.txtCustomerTaxId = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.txtFacsimile = New System.Windows.Forms.TextBox()
        Me.txtContactPerson = New System.Windows.Forms.TextBox()
        Me.txtEmployeeName = New System.Windows.Forms.TextBox()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.txtCondition = New System.Windows.Forms.TextBox()
        Me.txtNetTotal = New System.Windows.Forms.TextBox()
        Me.txtDiscountPercent = New System.Windows.Forms.TextBox()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.txtVatRate = New System.Windows.Forms.TextBox()
        Me.txtVat = New System.Windows.Forms.TextBox()
        Me.txtGrandTotal = New System.Windows.Forms.TextBox()
        Me.cmbPaymentType = New System.Windows.Forms.ComboBox()
        Me.cmbQStatus = New System.Windows.Forms.ComboBox()
        Me.cmbTaxType = New System.Windows.Forms.ComboBox()
        Me.cmbPaperSize = New System.Windows.Forms.ComboBox()
        Me.chkShowLogo = New System.Windows.Forms.CheckBox()
        Me.chkPrintRemark = New System.Windows.Forms.CheckBox()
        Me.chkShowDetail = New System.Windows.Forms.CheckBox()
        Me.chkPrintDescription = New System.Windows.Forms.CheckBox()
        Me.chkPrintApprover = New System.Windows.Forms.CheckBox()
        Me.chkDateQuotation = New System.Windows.Forms.CheckBox()
        Me.chkDateDue = New System.Windows.Forms.CheckBox()
        Me.chkShowDateDeliver = New System.Windows.Forms.CheckBox()
        Me.chkActivePY = New System.Windows.Forms.CheckBox()
        Me.optDiscountBaht = New System.Windows.Forms.RadioButton()
        Me.dtpDateQuotation = New System.Windows.Forms.DateTimePicker()
        Me.dtpDateDue = New System.Windows.Forms.DateTimePicker()
        Me.dtpDateDeliver = New System.Windows.Forms.DateTimePicker()
        Me.txtField1 = New System.Windows.Forms.TextBox()
        Me.txtField2 = New System.Windows.Forms.TextBox()
        Me.txtField3 = New System.Windows.Forms.TextBox()
        Me.txtField4 = New System.Windows.Forms.TextBox()
        Me.txtField5 = New System.Windows.Forms.TextBox()
        Me.ctlExtra1 = New System.Windows.Forms.TextBox()
        Me.ctlExtra2 = New System.Windows.Forms.TextBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.txtSelection = New System.Windows.Forms.TextBox()
        Me.txtReference = New System.Windows.Forms.TextBox()
        Me.txtDetail1 = New System.Windows.Forms.TextBox()
        Me.txtDetail2 = New System.Windows.Forms.TextBox()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.txtLength = New System.Windows.Forms.TextBox()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.txtEnquiryNo = New System.Windows.Forms.TextBox()
        Me.txtQuotationDate = New System.Windows.Forms.TextBox()
        Me.txtTaxTotal = New System.Windows.Forms.TextBox()
        Me.txtFreight = New System.Windows.Forms.TextBox()
        Me.txtDeliveryTerms = New System.Windows.Forms.TextBox()
        Me.txtInfo = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.txtPostal = New System.Windows.Forms.TextBox()
        Me.txtFooterNote = New System.Windows.Forms.TextBox()
        Me.txtAmountDue = New System.Windows.Forms.TextBox()
        Me.txtAdvance = New System.Windows.Forms.TextBox()
        Me.txtDeductionAmount = New System.Windows.Forms.TextBox()
        Me.txtUsedValue = New System.Windows.Forms.TextBox()
        Me.txtSocialContribution = New System.Windows.Forms.TextBox()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.cmbPickCat = New System.Windows.Forms.ComboBox()
        Me.cmbPickQty = New System.Windows.Forms.ComboBox()
        Me.cmbPickDimension = New System.Windows.Forms.ComboBox()
        Me.cmbCustomer = New System.Windows.Forms.ComboBox()
        Me.cboPriceList = New System.Windows.Forms.ComboBox()
        Me.cboBillingName = New System.Windows.Forms.ComboBox()
        Me.cboLookup = New System.Windows.Forms.ComboBox()
        Me.cbSalesPerson = New System.Windows.Forms.ComboBox()
        Me.cbCurrency = New System.Windows.Forms.ComboBox()
        Me.cmbOrderNo = New System.Windows.Forms.ComboBox()
        Me.cmbContactPerson = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.cboDocumentType = New System.Windows.Forms.ComboBox()
        Me.cboTotalisation = New System.Windows.Forms.ComboBox()
        Me.cmbTaxOffice = New System.Windows.Forms.ComboBox()
        Me.chkShowAll = New System.Windows.Forms.CheckBox()
        Me.chkSelection = New System.Windows.Forms.CheckBox()
        Me.chkOverwrite = New System.Windows.Forms.CheckBox()
        Me.chkBillingType = New System.Windows.Forms.CheckBox()
        Me.chkAutoCalculate = New System.Windows.Forms.CheckBox()
        Me.chkShowVat = New System.Windows.Forms.CheckBox()
        Me.chkOption = New System.Windows.Forms.CheckBox()
        Me.chkLockColumn = New System.Windows.Forms.CheckBox()
        Me.chkAlternateSearch = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.chkShowOrderDate = New System.Windows.Forms.CheckBox()
        Me.chkShowClientMF = New System.Windows.Forms.CheckBox()
        Me.chkShowTerms = New System.Windows.Forms.CheckBox()
        Me.chkReference = New System.Windows.Forms.CheckBox()
        Me.chkShowWarranty = New System.Windows.Forms.CheckBox()
        Me.chkShowStamp = New System.Windows.Forms.CheckBox()
        Me.chkBanque = New System.Windows.Forms.CheckBox()
        Me.chkShowAccount = New System.Windows.Forms.CheckBox()
        Me.chkShowDiscount = New System.Windows.Forms.CheckBox()
        Me.chkOptionA = New System.Windows.Forms.CheckBox()
        Me.chkOptionB = New System.Windows.Forms.CheckBox()
        Me.lblcaption = New System.Windows.Forms.Label()
        Me.lblValidDays = New System.Windows.Forms.Label()
        Me.dtpOrderDate = New System.Windows.Forms.DateTimePicker()
        CType(Me.tabDataMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctrlCodeDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDataMain.SuspendLayout()
        Me.superTabControlPanel1.SuspendLayout()
        Me.superTabControlPanel2.SuspendLayout()
        Me.LayoutPanel.SuspendLayout()
        Me.pnlCodeLookup.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabDataMain
        '
        Me.tabDataMain.Controls.Add(Me.superTabControlPanel1)
        Me.tabDataMain.Controls.Add(Me.superTabControlPanel2)
        Me.tabDataMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDataMain.Name = "tabDataMain"
        Me.tabDataMain.SelectedTabIndex = 0
        Me.tabDataMain.TabIndex = 0
        Me.tabDataMain.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabItemData, Me.tabItemPrint})
        '
        'superTabControlPanel1
        '
        Me.superTabControlPanel1.Controls.Add(Me.dgvData)
        Me.superTabControlPanel1.Controls.Add(Me.pnlCodeLookup)
        Me.superTabControlPanel1.Controls.Add(Me.LayoutPanel)
        Me.superTabControlPanel1.Controls.Add(Me.busyIndicator)
        Me.superTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.superTabControlPanel1.Name = "superTabControlPanel1"
        Me.superTabControlPanel1.TabIndex = 1
        Me.superTabControlPanel1.TabItem = Me.tabItemData
        '
        'superTabControlPanel2
        '
        Me.superTabControlPanel2.Controls.Add(Me.viewer1)
        Me.superTabControlPanel2.Controls.Add(Me.busyIndicator3)
        Me.superTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.superTabControlPanel2.Name = "superTabControlPanel2"
        Me.superTabControlPanel2.TabIndex = 2
        Me.superTabControlPanel2.TabItem = Me.tabItemPrint
        '
        'tabItemData
        '
        Me.tabItemData.AttachedControl = Me.superTabControlPanel1
        Me.tabItemData.Name = "tabItemData"
        '
        'tabItemPrint
        '
        Me.tabItemPrint.AttachedControl = Me.superTabControlPanel2
        Me.tabItemPrint.Name = "tabItemPrint"
        '
        'dgvData
        '
        Me.dgvData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvData.Name = "dgvData"
        Me.dgvData.TabIndex = 2
        ' The item grid is also the grid that InitializeDetailGrid sets up.
        Me.grid = Me.dgvData
        '
        'busyIndicator
        '
        Me.busyIndicator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.busyIndicator.Name = "busyIndicator"
        Me.busyIndicator.Size = New System.Drawing.Size(800, 6)
        '
        'busyIndicator3
        '
        Me.busyIndicator3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.busyIndicator3.Name = "busyIndicator3"
        Me.busyIndicator3.Size = New System.Drawing.Size(800, 6)
        '
        'viewer1
        '
        Me.viewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.viewer1.Name = "viewer1"
        Me.viewer1.TabIndex = 0
        '
        'pnlCodeLookup
        '
        Me.pnlCodeLookup.Controls.Add(Me.ctrlCodeDetail)
        Me.pnlCodeLookup.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlCodeLookup.Name = "pnlCodeLookup"
        Me.pnlCodeLookup.Size = New System.Drawing.Size(800, 100)
        Me.pnlCodeLookup.TabIndex = 1
        '
        'ctrlCodeDetail
        '
        Me.ctrlCodeDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colGRdAmount})
        Me.ctrlCodeDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrlCodeDetail.Name = "ctrlCodeDetail"
        Me.ctrlCodeDetail.TabIndex = 0
        '
        'colGRdAmount
        '
        Me.colGRdAmount.Name = "colGRdAmount"
        Me.colGRdAmount.Width = 100
        '
        'LayoutPanel
        '
        Me.LayoutPanel.AutoSize = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.LayoutPanel.TabIndex = 0
        Me.LayoutPanel.Controls.Add(Me.btnSave)
        Me.LayoutPanel.Controls.Add(Me.btnPreview)
        Me.LayoutPanel.Controls.Add(Me.btnClose)
        Me.LayoutPanel.Controls.Add(Me.btnSearchProduct)
        Me.LayoutPanel.Controls.Add(Me.btnSearchCustomer)
        Me.LayoutPanel.Controls.Add(Me.btnEmployee)
        Me.LayoutPanel.Controls.Add(Me.btnMoveUp)
        Me.LayoutPanel.Controls.Add(Me.btnMoveDown)
        Me.LayoutPanel.Controls.Add(Me.DeleteButton)
        Me.LayoutPanel.Controls.Add(Me.MoveUpButton)
        Me.LayoutPanel.Controls.Add(Me.MoveDownButton)
        Me.LayoutPanel.Controls.Add(Me.txtQuotationId)
        Me.LayoutPanel.Controls.Add(Me.txtCustomerName)
        Me.LayoutPanel.Controls.Add(Me.txtCustomerId)
        Me.LayoutPanel.Controls.Add(Me.txtCustomerTaxId)
        Me.LayoutPanel.Controls.Add(Me.txtAddress)
        Me.LayoutPanel.Controls.Add(Me.txtTelephone)
        Me.LayoutPanel.Controls.Add(Me.txtFacsimile)
        Me.LayoutPanel.Controls.Add(Me.txtContactPerson)
        Me.LayoutPanel.Controls.Add(Me.txtEmployeeName)
        Me.LayoutPanel.Controls.Add(Me.txtSubject)
        Me.LayoutPanel.Controls.Add(Me.txtSearch)
        Me.LayoutPanel.Controls.Add(Me.txtRemark)
        Me.LayoutPanel.Controls.Add(Me.txtCondition)
        Me.LayoutPanel.Controls.Add(Me.txtNetTotal)
        Me.LayoutPanel.Controls.Add(Me.txtDiscountPercent)
        Me.LayoutPanel.Controls.Add(Me.txtDiscount)
        Me.LayoutPanel.Controls.Add(Me.txtVatRate)
        Me.LayoutPanel.Controls.Add(Me.txtVat)
        Me.LayoutPanel.Controls.Add(Me.txtGrandTotal)
        Me.LayoutPanel.Controls.Add(Me.cmbPaymentType)
        Me.LayoutPanel.Controls.Add(Me.cmbQStatus)
        Me.LayoutPanel.Controls.Add(Me.cmbTaxType)
        Me.LayoutPanel.Controls.Add(Me.cmbPaperSize)
        Me.LayoutPanel.Controls.Add(Me.chkShowLogo)
        Me.LayoutPanel.Controls.Add(Me.chkPrintRemark)
        Me.LayoutPanel.Controls.Add(Me.chkShowDetail)
        Me.LayoutPanel.Controls.Add(Me.chkPrintDescription)
        Me.LayoutPanel.Controls.Add(Me.chkPrintApprover)
        Me.LayoutPanel.Controls.Add(Me.chkDateQuotation)
        Me.LayoutPanel.Controls.Add(Me.chkDateDue)
        Me.LayoutPanel.Controls.Add(Me.chkShowDateDeliver)
        Me.LayoutPanel.Controls.Add(Me.chkActivePY)
        Me.LayoutPanel.Controls.Add(Me.optDiscountBaht)
        Me.LayoutPanel.Controls.Add(Me.dtpDateQuotation)
        Me.LayoutPanel.Controls.Add(Me.dtpDateDue)
        Me.LayoutPanel.Controls.Add(Me.dtpDateDeliver)
        Me.LayoutPanel.Controls.Add(Me.txtField1)
        Me.LayoutPanel.Controls.Add(Me.txtField2)
        Me.LayoutPanel.Controls.Add(Me.txtField3)
        Me.LayoutPanel.Controls.Add(Me.txtField4)
        Me.LayoutPanel.Controls.Add(Me.txtField5)
        Me.LayoutPanel.Controls.Add(Me.ctlExtra1)
        Me.LayoutPanel.Controls.Add(Me.ctlExtra2)
        Me.LayoutPanel.Controls.Add(Me.txtTitle)
        Me.LayoutPanel.Controls.Add(Me.txtSelection)
        Me.LayoutPanel.Controls.Add(Me.txtReference)
        Me.LayoutPanel.Controls.Add(Me.txtDetail1)
        Me.LayoutPanel.Controls.Add(Me.txtDetail2)
        Me.LayoutPanel.Controls.Add(Me.txtQty)
        Me.LayoutPanel.Controls.Add(Me.txtLength)
        Me.LayoutPanel.Controls.Add(Me.txtWidth)
        Me.LayoutPanel.Controls.Add(Me.txtHeight)
        Me.LayoutPanel.Controls.Add(Me.txtComment)
        Me.LayoutPanel.Controls.Add(Me.txtEnquiryNo)
        Me.LayoutPanel.Controls.Add(Me.txtQuotationDate)
        Me.LayoutPanel.Controls.Add(Me.txtTaxTotal)
        Me.LayoutPanel.Controls.Add(Me.txtFreight)
        Me.LayoutPanel.Controls.Add(Me.txtDeliveryTerms)
        Me.LayoutPanel.Controls.Add(Me.txtInfo)
        Me.LayoutPanel.Controls.Add(Me.txtCity)
        Me.LayoutPanel.Controls.Add(Me.txtPostal)
        Me.LayoutPanel.Controls.Add(Me.txtFooterNote)
        Me.LayoutPanel.Controls.Add(Me.txtAmountDue)
        Me.LayoutPanel.Controls.Add(Me.txtAdvance)
        Me.LayoutPanel.Controls.Add(Me.txtDeductionAmount)
        Me.LayoutPanel.Controls.Add(Me.txtUsedValue)
        Me.LayoutPanel.Controls.Add(Me.txtSocialContribution)
        Me.LayoutPanel.Controls.Add(Me.txtAccount)
        Me.LayoutPanel.Controls.Add(Me.cmbPickCat)
        Me.LayoutPanel.Controls.Add(Me.cmbPickQty)
        Me.LayoutPanel.Controls.Add(Me.cmbPickDimension)
        Me.LayoutPanel.Controls.Add(Me.cmbCustomer)
        Me.LayoutPanel.Controls.Add(Me.cboPriceList)
        Me.LayoutPanel.Controls.Add(Me.cboBillingName)
        Me.LayoutPanel.Controls.Add(Me.cboLookup)
        Me.LayoutPanel.Controls.Add(Me.cbSalesPerson)
        Me.LayoutPanel.Controls.Add(Me.cbCurrency)
        Me.LayoutPanel.Controls.Add(Me.cmbOrderNo)
        Me.LayoutPanel.Controls.Add(Me.cmbContactPerson)
        Me.LayoutPanel.Controls.Add(Me.ComboBox1)
        Me.LayoutPanel.Controls.Add(Me.cboDocumentType)
        Me.LayoutPanel.Controls.Add(Me.cboTotalisation)
        Me.LayoutPanel.Controls.Add(Me.cmbTaxOffice)
        Me.LayoutPanel.Controls.Add(Me.chkShowAll)
        Me.LayoutPanel.Controls.Add(Me.chkSelection)
        Me.LayoutPanel.Controls.Add(Me.chkOverwrite)
        Me.LayoutPanel.Controls.Add(Me.chkBillingType)
        Me.LayoutPanel.Controls.Add(Me.chkAutoCalculate)
        Me.LayoutPanel.Controls.Add(Me.chkShowVat)
        Me.LayoutPanel.Controls.Add(Me.chkOption)
        Me.LayoutPanel.Controls.Add(Me.chkLockColumn)
        Me.LayoutPanel.Controls.Add(Me.chkAlternateSearch)
        Me.LayoutPanel.Controls.Add(Me.CheckBox10)
        Me.LayoutPanel.Controls.Add(Me.CheckBox2)
        Me.LayoutPanel.Controls.Add(Me.chkShowOrderDate)
        Me.LayoutPanel.Controls.Add(Me.chkShowClientMF)
        Me.LayoutPanel.Controls.Add(Me.chkShowTerms)
        Me.LayoutPanel.Controls.Add(Me.chkReference)
        Me.LayoutPanel.Controls.Add(Me.chkShowWarranty)
        Me.LayoutPanel.Controls.Add(Me.chkShowStamp)
        Me.LayoutPanel.Controls.Add(Me.chkBanque)
        Me.LayoutPanel.Controls.Add(Me.chkShowAccount)
        Me.LayoutPanel.Controls.Add(Me.chkShowDiscount)
        Me.LayoutPanel.Controls.Add(Me.chkOptionA)
        Me.LayoutPanel.Controls.Add(Me.chkOptionB)
        Me.LayoutPanel.Controls.Add(Me.lblcaption)
        Me.LayoutPanel.Controls.Add(Me.lblValidDays)
        Me.LayoutPanel.Controls.Add(Me.dtpOrderDate)
        '
        'btnSave
        '
        Me.btnSave.Name = "btnSave"
        Me.btnSave.TabIndex = 0
        '
        'btnPreview
        '
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 2
        '
        'btnSearchProduct
        '
        Me.btnSearchProduct.Name = "btnSearchProduct"
        Me.btnSearchProduct.TabIndex = 3
        '
        'btnSearchCustomer
        '
        Me.btnSearchCustomer.Name = "btnSearchCustomer"
        Me.btnSearchCustomer.TabIndex = 4
        '
        'btnEmployee
        '
        Me.btnEmployee.Name = "btnEmployee"
        Me.btnEmployee.TabIndex = 5
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.TabIndex = 6
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.TabIndex = 7
        '
        'DeleteButton
        '
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.TabIndex = 8
        '
        'MoveUpButton
        '
        Me.MoveUpButton.Name = "MoveUpButton"
        Me.MoveUpButton.TabIndex = 9
        '
        'MoveDownButton
        '
        Me.MoveDownButton.Name = "MoveDownButton"
        Me.MoveDownButton.TabIndex = 10
        '
        'txtQuotationId
        '
        Me.txtQuotationId.Name = "txtQuotationId"
        Me.txtQuotationId.TabIndex = 11
        '
        'txtCustomerId
        '
        Me.txtCustomerId.Name = "txtCustomerId"
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.TabIndex = 12
        '
        'txtCustomerTaxId
        '
        Me.txtCustomerTaxId.Name = "txtCustomerTaxId"
        Me.txtCustomerTaxId.TabIndex = 13
        '
        'txtAddress
        '
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.TabIndex = 14
        '
        'txtTelephone
        '
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.TabIndex = 15
        '
        'txtFacsimile
        '
        Me.txtFacsimile.Name = "txtFacsimile"
        Me.txtFacsimile.TabIndex = 16
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.TabIndex = 17
        '
        'txtEmployeeName
        '
        Me.txtEmployeeName.Name = "txtEmployeeName"
        Me.txtEmployeeName.TabIndex = 18
        '
        'txtSubject
        '
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.TabIndex = 19
        '
        'txtSearch
        '
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.TabIndex = 20
        '
        'txtRemark
        '
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.TabIndex = 21
        '
        'txtCondition
        '
        Me.txtCondition.Name = "txtCondition"
        Me.txtCondition.TabIndex = 22
        '
        'txtNetTotal
        '
        Me.txtNetTotal.Name = "txtNetTotal"
        Me.txtNetTotal.TabIndex = 23
        '
        'txtDiscountPercent
        '
        Me.txtDiscountPercent.Name = "txtDiscountPercent"
        Me.txtDiscountPercent.TabIndex = 24
        '
        'txtDiscount
        '
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.TabIndex = 25
        '
        'txtVatRate
        '
        Me.txtVatRate.Name = "txtVatRate"
        Me.txtVatRate.TabIndex = 26
        '
        'txtVat
        '
        Me.txtVat.Name = "txtVat"
        Me.txtVat.TabIndex = 27
        '
        'txtGrandTotal
        '
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.TabIndex = 28
        '
        'cmbPaymentType
        '
        Me.cmbPaymentType.Name = "cmbPaymentType"
        Me.cmbPaymentType.TabIndex = 29
        '
        'cmbQStatus
        '
        Me.cmbQStatus.Name = "cmbQStatus"
        Me.cmbQStatus.TabIndex = 30
        '
        'cmbTaxType
        '
        Me.cmbTaxType.Name = "cmbTaxType"
        Me.cmbTaxType.TabIndex = 31
        '
        'cmbPaperSize
        '
        Me.cmbPaperSize.Name = "cmbPaperSize"
        Me.cmbPaperSize.TabIndex = 32
        '
        'chkShowLogo
        '
        Me.chkShowLogo.Name = "chkShowLogo"
        Me.chkShowLogo.TabIndex = 33
        Me.chkShowLogo.AutoSize = True
        '
        'chkPrintRemark
        '
        Me.chkPrintRemark.Name = "chkPrintRemark"
        Me.chkPrintRemark.TabIndex = 34
        Me.chkPrintRemark.AutoSize = True
        '
        'chkShowDetail
        '
        Me.chkShowDetail.Name = "chkShowDetail"
        Me.chkShowDetail.TabIndex = 35
        Me.chkShowDetail.AutoSize = True
        '
        'chkPrintDescription
        '
        Me.chkPrintDescription.Name = "chkPrintDescription"
        Me.chkPrintDescription.TabIndex = 36
        Me.chkPrintDescription.AutoSize = True
        '
        'chkPrintApprover
        '
        Me.chkPrintApprover.Name = "chkPrintApprover"
        Me.chkPrintApprover.TabIndex = 37
        Me.chkPrintApprover.AutoSize = True
        '
        'chkDateQuotation
        '
        Me.chkDateQuotation.Name = "chkDateQuotation"
        Me.chkDateQuotation.TabIndex = 38
        Me.chkDateQuotation.AutoSize = True
        '
        'chkDateDue
        '
        Me.chkDateDue.Name = "chkDateDue"
        Me.chkDateDue.TabIndex = 39
        Me.chkDateDue.AutoSize = True
        '
        'chkShowDateDeliver
        '
        Me.chkShowDateDeliver.Name = "chkShowDateDeliver"
        Me.chkShowDateDeliver.TabIndex = 40
        Me.chkShowDateDeliver.AutoSize = True
        '
        'chkActivePY
        '
        Me.chkActivePY.Name = "chkActivePY"
        Me.chkActivePY.TabIndex = 41
        Me.chkActivePY.AutoSize = True
        '
        'optDiscountBaht
        '
        Me.optDiscountBaht.Name = "optDiscountBaht"
        Me.optDiscountBaht.TabIndex = 42
        Me.optDiscountBaht.AutoSize = True
        '
        'dtpDateQuotation
        '
        Me.dtpDateQuotation.Name = "dtpDateQuotation"
        Me.dtpDateQuotation.TabIndex = 43
        '
        'dtpDateDue
        '
        Me.dtpDateDue.Name = "dtpDateDue"
        Me.dtpDateDue.TabIndex = 44
        '
        'dtpDateDeliver
        '
        Me.dtpDateDeliver.Name = "dtpDateDeliver"
        Me.dtpDateDeliver.TabIndex = 45
        '
        'txtField1
        '
        Me.txtField1.Name = "txtField1"
        Me.txtField1.TabIndex = 46
        '
        'txtField2
        '
        Me.txtField2.Name = "txtField2"
        Me.txtField2.TabIndex = 47
        '
        'txtField3
        '
        Me.txtField3.Name = "txtField3"
        Me.txtField3.TabIndex = 48
        '
        'txtField4
        '
        Me.txtField4.Name = "txtField4"
        Me.txtField4.TabIndex = 49
        '
        'txtField5
        '
        Me.txtField5.Name = "txtField5"
        Me.txtField5.TabIndex = 50
        '
        'ctlExtra1
        '
        Me.ctlExtra1.Name = "ctlExtra1"
        Me.ctlExtra1.TabIndex = 51
        '
        'ctlExtra2
        '
        Me.ctlExtra2.Name = "ctlExtra2"
        Me.ctlExtra2.TabIndex = 52
        '
        'txtTitle
        '
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.TabIndex = 53
        '
        'txtSelection
        '
        Me.txtSelection.Name = "txtSelection"
        Me.txtSelection.TabIndex = 54
        '
        'txtReference
        '
        Me.txtReference.Name = "txtReference"
        Me.txtReference.TabIndex = 55
        '
        'txtDetail1
        '
        Me.txtDetail1.Name = "txtDetail1"
        Me.txtDetail1.TabIndex = 56
        '
        'txtDetail2
        '
        Me.txtDetail2.Name = "txtDetail2"
        Me.txtDetail2.TabIndex = 57
        '
        'txtQty
        '
        Me.txtQty.Name = "txtQty"
        Me.txtQty.TabIndex = 58
        '
        'txtLength
        '
        Me.txtLength.Name = "txtLength"
        Me.txtLength.TabIndex = 59
        '
        'txtWidth
        '
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.TabIndex = 60
        '
        'txtHeight
        '
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.TabIndex = 61
        '
        'txtComment
        '
        Me.txtComment.Name = "txtComment"
        Me.txtComment.TabIndex = 62
        '
        'txtEnquiryNo
        '
        Me.txtEnquiryNo.Name = "txtEnquiryNo"
        Me.txtEnquiryNo.TabIndex = 63
        '
        'txtQuotationDate
        '
        Me.txtQuotationDate.Name = "txtQuotationDate"
        Me.txtQuotationDate.TabIndex = 64
        '
        'txtTaxTotal
        '
        Me.txtTaxTotal.Name = "txtTaxTotal"
        Me.txtTaxTotal.TabIndex = 65
        '
        'txtFreight
        '
        Me.txtFreight.Name = "txtFreight"
        Me.txtFreight.TabIndex = 66
        '
        'txtDeliveryTerms
        '
        Me.txtDeliveryTerms.Name = "txtDeliveryTerms"
        Me.txtDeliveryTerms.TabIndex = 67
        '
        'txtInfo
        '
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.TabIndex = 68
        '
        'txtCity
        '
        Me.txtCity.Name = "txtCity"
        Me.txtCity.TabIndex = 69
        '
        'txtPostal
        '
        Me.txtPostal.Name = "txtPostal"
        Me.txtPostal.TabIndex = 70
        '
        'txtFooterNote
        '
        Me.txtFooterNote.Name = "txtFooterNote"
        Me.txtFooterNote.TabIndex = 71
        '
        'txtAmountDue
        '
        Me.txtAmountDue.Name = "txtAmountDue"
        Me.txtAmountDue.TabIndex = 72
        '
        'txtAdvance
        '
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.TabIndex = 73
        '
        'txtDeductionAmount
        '
        Me.txtDeductionAmount.Name = "txtDeductionAmount"
        Me.txtDeductionAmount.TabIndex = 74
        '
        'txtUsedValue
        '
        Me.txtUsedValue.Name = "txtUsedValue"
        Me.txtUsedValue.TabIndex = 75
        '
        'txtSocialContribution
        '
        Me.txtSocialContribution.Name = "txtSocialContribution"
        Me.txtSocialContribution.TabIndex = 76
        '
        'txtAccount
        '
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.TabIndex = 77
        '
        'cmbPickCat
        '
        Me.cmbPickCat.Name = "cmbPickCat"
        Me.cmbPickCat.TabIndex = 78
        '
        'cmbPickQty
        '
        Me.cmbPickQty.Name = "cmbPickQty"
        Me.cmbPickQty.TabIndex = 79
        '
        'cmbPickDimension
        '
        Me.cmbPickDimension.Name = "cmbPickDimension"
        Me.cmbPickDimension.TabIndex = 80
        '
        'cmbCustomer
        '
        Me.cmbCustomer.Name = "cmbCustomer"
        Me.cmbCustomer.TabIndex = 81
        '
        'cboPriceList
        '
        Me.cboPriceList.Name = "cboPriceList"
        Me.cboPriceList.TabIndex = 82
        '
        'cboBillingName
        '
        Me.cboBillingName.Name = "cboBillingName"
        Me.cboBillingName.TabIndex = 83
        '
        'cboLookup
        '
        Me.cboLookup.Name = "cboLookup"
        Me.cboLookup.TabIndex = 84
        '
        'cbSalesPerson
        '
        Me.cbSalesPerson.Name = "cbSalesPerson"
        Me.cbSalesPerson.TabIndex = 85
        '
        'cbCurrency
        '
        Me.cbCurrency.Name = "cbCurrency"
        Me.cbCurrency.TabIndex = 86
        '
        'cmbOrderNo
        '
        Me.cmbOrderNo.Name = "cmbOrderNo"
        Me.cmbOrderNo.TabIndex = 87
        '
        'cmbContactPerson
        '
        Me.cmbContactPerson.Name = "cmbContactPerson"
        Me.cmbContactPerson.TabIndex = 88
        '
        'ComboBox1
        '
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.TabIndex = 89
        '
        'cboDocumentType
        '
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.TabIndex = 90
        '
        'cboTotalisation
        '
        Me.cboTotalisation.Name = "cboTotalisation"
        Me.cboTotalisation.TabIndex = 91
        '
        'cmbTaxOffice
        '
        Me.cmbTaxOffice.Name = "cmbTaxOffice"
        Me.cmbTaxOffice.TabIndex = 92
        '
        'chkShowAll
        '
        Me.chkShowAll.Name = "chkShowAll"
        Me.chkShowAll.TabIndex = 93
        Me.chkShowAll.AutoSize = True
        '
        'chkSelection
        '
        Me.chkSelection.Name = "chkSelection"
        Me.chkSelection.TabIndex = 94
        Me.chkSelection.AutoSize = True
        '
        'chkOverwrite
        '
        Me.chkOverwrite.Name = "chkOverwrite"
        Me.chkOverwrite.TabIndex = 95
        Me.chkOverwrite.AutoSize = True
        '
        'chkBillingType
        '
        Me.chkBillingType.Name = "chkBillingType"
        Me.chkBillingType.TabIndex = 96
        Me.chkBillingType.AutoSize = True
        '
        'chkAutoCalculate
        '
        Me.chkAutoCalculate.Name = "chkAutoCalculate"
        Me.chkAutoCalculate.Text = "Auto calculate"
        Me.chkAutoCalculate.TabIndex = 97
        Me.chkAutoCalculate.AutoSize = True
        '
        'chkShowVat
        '
        Me.chkShowVat.Name = "chkShowVat"
        Me.chkShowVat.TabIndex = 98
        Me.chkShowVat.AutoSize = True
        '
        'chkOption
        '
        Me.chkOption.Name = "chkOption"
        Me.chkOption.TabIndex = 99
        Me.chkOption.AutoSize = True
        '
        'chkLockColumn
        '
        Me.chkLockColumn.Name = "chkLockColumn"
        Me.chkLockColumn.TabIndex = 100
        Me.chkLockColumn.AutoSize = True
        '
        'chkAlternateSearch
        '
        Me.chkAlternateSearch.Name = "chkAlternateSearch"
        Me.chkAlternateSearch.TabIndex = 101
        Me.chkAlternateSearch.AutoSize = True
        '
        'CheckBox10
        '
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.TabIndex = 102
        Me.CheckBox10.AutoSize = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.TabIndex = 103
        Me.CheckBox2.AutoSize = True
        '
        'chkShowOrderDate
        '
        Me.chkShowOrderDate.Name = "chkShowOrderDate"
        Me.chkShowOrderDate.TabIndex = 104
        Me.chkShowOrderDate.AutoSize = True
        '
        'chkShowClientMF
        '
        Me.chkShowClientMF.Name = "chkShowClientMF"
        Me.chkShowClientMF.TabIndex = 105
        Me.chkShowClientMF.AutoSize = True
        '
        'chkShowTerms
        '
        Me.chkShowTerms.Name = "chkShowTerms"
        Me.chkShowTerms.TabIndex = 106
        Me.chkShowTerms.AutoSize = True
        '
        'chkReference
        '
        Me.chkReference.Name = "chkReference"
        Me.chkReference.TabIndex = 107
        Me.chkReference.AutoSize = True
        '
        'chkShowWarranty
        '
        Me.chkShowWarranty.Name = "chkShowWarranty"
        Me.chkShowWarranty.TabIndex = 108
        Me.chkShowWarranty.AutoSize = True
        '
        'chkShowStamp
        '
        Me.chkShowStamp.Name = "chkShowStamp"
        Me.chkShowStamp.TabIndex = 109
        Me.chkShowStamp.AutoSize = True
        '
        'chkBanque
        '
        Me.chkBanque.Name = "chkBanque"
        Me.chkBanque.TabIndex = 110
        Me.chkBanque.AutoSize = True
        '
        'chkShowAccount
        '
        Me.chkShowAccount.Name = "chkShowAccount"
        Me.chkShowAccount.TabIndex = 111
        Me.chkShowAccount.AutoSize = True
        '
        'chkShowDiscount
        '
        Me.chkShowDiscount.Name = "chkShowDiscount"
        Me.chkShowDiscount.TabIndex = 112
        Me.chkShowDiscount.AutoSize = True
        '
        'chkOptionA
        '
        Me.chkOptionA.Name = "chkOptionA"
        Me.chkOptionA.TabIndex = 113
        Me.chkOptionA.AutoSize = True
        '
        'chkOptionB
        '
        Me.chkOptionB.Name = "chkOptionB"
        Me.chkOptionB.TabIndex = 114
        Me.chkOptionB.AutoSize = True
        '
        'lblcaption
        '
        Me.lblcaption.Name = "lblcaption"
        Me.lblcaption.TabIndex = 115
        Me.lblcaption.AutoSize = True
        '
        'lblValidDays
        '
        Me.lblValidDays.Name = "lblValidDays"
        Me.lblValidDays.TabIndex = 116
        Me.lblValidDays.AutoSize = True
        '
        'dtpOrderDate
        '
        Me.dtpOrderDate.Name = "dtpOrderDate"
        Me.dtpOrderDate.TabIndex = 117
        '
        'frmQuotationDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 650)
        Me.Controls.Add(Me.tabDataMain)
        Me.Name = "frmQuotationDetail"
        CType(Me.tabDataMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctrlCodeDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDataMain.ResumeLayout(False)
        Me.superTabControlPanel1.ResumeLayout(False)
        Me.superTabControlPanel1.PerformLayout()
        Me.superTabControlPanel2.ResumeLayout(False)
        Me.LayoutPanel.ResumeLayout(False)
        Me.LayoutPanel.PerformLayout()
        Me.pnlCodeLookup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
