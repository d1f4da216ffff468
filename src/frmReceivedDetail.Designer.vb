Partial Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents MainTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents MainTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SecondTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SecondTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents ReceivedGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ReceivedDateLabel As System.Windows.Forms.Label
    Friend WithEvents ReceivedNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents SupplierLabel As System.Windows.Forms.Label
    Friend WithEvents SupplierBox As System.Windows.Forms.TextBox
    Friend WithEvents AmountLabel3 As System.Windows.Forms.Label
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceBox As System.Windows.Forms.TextBox
    Friend WithEvents AmountBox As System.Windows.Forms.TextBox
    Friend WithEvents QuantityBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalLabel3 As System.Windows.Forms.Label
    Friend WithEvents TotalBox As System.Windows.Forms.TextBox

    Friend WithEvents txtReceiveValue As System.Windows.Forms.TextBox
    Friend WithEvents CurrencyTextBoxX10 As System.Windows.Forms.TextBox
    Friend WithEvents txtRec As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail As System.Windows.Forms.TextBox
    Friend WithEvents txtReceivedEntry As System.Windows.Forms.TextBox
    Friend WithEvents txtSellerContact As System.Windows.Forms.TextBox
    Friend WithEvents txtReceivedRate As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalQty As System.Windows.Forms.TextBox
    Friend WithEvents CurrencyTextBoxX7 As System.Windows.Forms.TextBox
    Friend WithEvents CurrencyTextBoxX24 As System.Windows.Forms.TextBox
    Friend WithEvents CurrencyTextBoxX26 As System.Windows.Forms.TextBox
    Friend WithEvents CurrencyTextBoxX28 As System.Windows.Forms.TextBox
    Friend WithEvents CurrencyTextBoxX30 As System.Windows.Forms.TextBox
    Friend WithEvents CurrencyTextBoxX32 As System.Windows.Forms.TextBox
    Friend WithEvents grdItemTxtProName As System.Windows.Forms.TextBox
    Friend WithEvents grdItemTxtPrice As System.Windows.Forms.TextBox
    Friend WithEvents LabelX161 As System.Windows.Forms.Label
    Friend WithEvents lblSaved As System.Windows.Forms.Label
    Friend WithEvents lblNotSaved As System.Windows.Forms.Label
    Friend WithEvents lblStaticTaxableP As System.Windows.Forms.Label
    Friend WithEvents grdItemLblQty As System.Windows.Forms.Label
    Friend WithEvents grdItemLblProId As System.Windows.Forms.Label
    Friend WithEvents chkOption As System.Windows.Forms.CheckBox
    Friend WithEvents chkMode As System.Windows.Forms.CheckBox
    Friend WithEvents chkItemNameSearch As System.Windows.Forms.CheckBox
    Friend WithEvents chkCoverPage As System.Windows.Forms.CheckBox
    Friend WithEvents chkTemplate As System.Windows.Forms.CheckBox
    Friend WithEvents chkPaper As System.Windows.Forms.CheckBox
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents chk_LockGST As System.Windows.Forms.CheckBox
    Friend WithEvents cboReceiveMode As System.Windows.Forms.ComboBox
    Friend WithEvents cboCoverType As System.Windows.Forms.ComboBox
    Friend WithEvents cboCoverLayout As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGodown As System.Windows.Forms.ComboBox
    Friend WithEvents ctlProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents lblStatus As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents tabItemSaved As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents tabItemNotSaved As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents pnlSaved As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents pnlNotSaved As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents grdItem As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvItem As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grvItemSecColProId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grvItemSecColProName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grvItemSecColPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grvItemSecColQty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grvItemSecColBatchnumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colProductCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProductName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPricePerItem As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDiscountPercent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDiscountAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPriceAftDiscount As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' True when the window shows an entry without letting it be changed: the Panel with its boxes
    ''' is disabled.
    ''' </summary>
    Friend Property [ReadOnly] As Boolean
        Get
            Return Not Panel1.Enabled
        End Get
        Set(ByVal value As Boolean)
            Panel1.Enabled = Not value
        End Set
    End Property

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabReceived = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabItemData = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabItemPrint = New DevComponents.DotNetBar.SuperTabItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Viewer2 = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me.dgvData = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.btnSearchProduct = New System.Windows.Forms.Button()
        Me.btnSearchSupplier = New System.Windows.Forms.Button()
        Me.btnEmployee = New System.Windows.Forms.Button()
        Me.btnMoveUp = New System.Windows.Forms.Button()
        Me.btnMoveDown = New System.Windows.Forms.Button()
        Me.btnPaperForm = New System.Windows.Forms.Button()
        Me.txtVatRate = New System.Windows.Forms.TextBox()
        Me.txtDiscountPercent = New System.Windows.Forms.TextBox()
        Me.txtSpecialDiscount = New System.Windows.Forms.TextBox()
        Me.txtDiscount = New System.Windows.Forms.TextBox()
        Me.txtGrandTotal = New System.Windows.Forms.TextBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.txtSupplierName = New System.Windows.Forms.TextBox()
        Me.txtSupplierTaxID = New System.Windows.Forms.TextBox()
        Me.txtFacsimile = New System.Windows.Forms.TextBox()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtReceivedID = New System.Windows.Forms.TextBox()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.txtCusPhone = New System.Windows.Forms.TextBox()
        Me.txtCusPostCode = New System.Windows.Forms.TextBox()
        Me.txtCusAmphur = New System.Windows.Forms.TextBox()
        Me.txtCusAddress = New System.Windows.Forms.TextBox()
        Me.txtCusName = New System.Windows.Forms.TextBox()
        Me.txtCusProvince = New System.Windows.Forms.TextBox()
        Me.txtEmployeeName = New System.Windows.Forms.TextBox()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.txtVat = New System.Windows.Forms.TextBox()
        Me.txtNetTotal = New System.Windows.Forms.TextBox()
        Me.optDiscountBaht = New System.Windows.Forms.RadioButton()
        Me.optDiscountPercent = New System.Windows.Forms.RadioButton()
        Me.chkVatInclude = New System.Windows.Forms.CheckBox()
        Me.chkCusEng = New System.Windows.Forms.CheckBox()
        Me.chkBangkok = New System.Windows.Forms.CheckBox()
        Me.chkShowDetail = New System.Windows.Forms.CheckBox()
        Me.cmbTaxType = New System.Windows.Forms.ComboBox()
        Me.dtpDateInvoice = New System.Windows.Forms.DateTimePicker()
        Me.dtpDateReceived = New System.Windows.Forms.DateTimePicker()
        Me.txtReceiveValue = New System.Windows.Forms.TextBox()
        Me.CurrencyTextBoxX10 = New System.Windows.Forms.TextBox()
        Me.txtRec = New System.Windows.Forms.TextBox()
        Me.txtDetail = New System.Windows.Forms.TextBox()
        Me.txtReceivedEntry = New System.Windows.Forms.TextBox()
        Me.txtSellerContact = New System.Windows.Forms.TextBox()
        Me.txtReceivedRate = New System.Windows.Forms.TextBox()
        Me.txtTotalQty = New System.Windows.Forms.TextBox()
        Me.CurrencyTextBoxX7 = New System.Windows.Forms.TextBox()
        Me.CurrencyTextBoxX24 = New System.Windows.Forms.TextBox()
        Me.CurrencyTextBoxX26 = New System.Windows.Forms.TextBox()
        Me.CurrencyTextBoxX28 = New System.Windows.Forms.TextBox()
        Me.CurrencyTextBoxX30 = New System.Windows.Forms.TextBox()
        Me.CurrencyTextBoxX32 = New System.Windows.Forms.TextBox()
        Me.grdItemTxtProName = New System.Windows.Forms.TextBox()
        Me.grdItemTxtPrice = New System.Windows.Forms.TextBox()
        Me.LabelX161 = New System.Windows.Forms.Label()
        Me.lblSaved = New System.Windows.Forms.Label()
        Me.lblNotSaved = New System.Windows.Forms.Label()
        Me.lblStaticTaxableP = New System.Windows.Forms.Label()
        Me.grdItemLblQty = New System.Windows.Forms.Label()
        Me.grdItemLblProId = New System.Windows.Forms.Label()
        Me.chkOption = New System.Windows.Forms.CheckBox()
        Me.chkMode = New System.Windows.Forms.CheckBox()
        Me.chkItemNameSearch = New System.Windows.Forms.CheckBox()
        Me.chkCoverPage = New System.Windows.Forms.CheckBox()
        Me.chkTemplate = New System.Windows.Forms.CheckBox()
        Me.chkPaper = New System.Windows.Forms.CheckBox()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
        Me.chk_LockGST = New System.Windows.Forms.CheckBox()
        Me.cboReceiveMode = New System.Windows.Forms.ComboBox()
        Me.cboCoverType = New System.Windows.Forms.ComboBox()
        Me.cboCoverLayout = New System.Windows.Forms.ComboBox()
        Me.cmbGodown = New System.Windows.Forms.ComboBox()
        Me.ctlProgress = New System.Windows.Forms.ProgressBar()
        Me.lblStatus = New DevComponents.DotNetBar.SuperTabControl()
        Me.tabItemSaved = New DevComponents.DotNetBar.SuperTabItem()
        Me.tabItemNotSaved = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlSaved = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.pnlNotSaved = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.grdItem = New DevExpress.XtraGrid.GridControl()
        Me.grvItem = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grvItemSecColProId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grvItemSecColProName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grvItemSecColPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grvItemSecColQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grvItemSecColBatchnumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProductCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPricePerItem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDiscountPercent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDiscountAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPriceAftDiscount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabReceived.SuspendLayout()
        Me.lblStatus.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabReceived
        '
        Me.tabReceived.Controls.Add(Me.SuperTabControlPanel1)
        Me.tabReceived.Controls.Add(Me.SuperTabControlPanel2)
        Me.tabReceived.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabReceived.Location = New System.Drawing.Point(0, 0)
        Me.tabReceived.Name = "tabReceived"
        Me.tabReceived.SelectedTabIndex = 0
        Me.tabReceived.Size = New System.Drawing.Size(1000, 640)
        Me.tabReceived.TabIndex = 0
        Me.tabReceived.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabItemData, Me.tabItemPrint})
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.Panel1)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.TabItem = Me.tabItemData
        '
        'tabItemData
        '
        Me.tabItemData.AttachedControl = Me.SuperTabControlPanel1
        Me.tabItemData.Name = "tabItemData"
        Me.tabItemData.Text = "Received"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.Panel3)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.TabItem = Me.tabItemPrint
        '
        'tabItemPrint
        '
        Me.tabItemPrint.AttachedControl = Me.SuperTabControlPanel2
        Me.tabItemPrint.Name = "tabItemPrint"
        Me.tabItemPrint.Text = "Cover page"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnPreview)
        Me.Panel1.Controls.Add(Me.btnSearchProduct)
        Me.Panel1.Controls.Add(Me.btnSearchSupplier)
        Me.Panel1.Controls.Add(Me.btnEmployee)
        Me.Panel1.Controls.Add(Me.btnMoveUp)
        Me.Panel1.Controls.Add(Me.btnMoveDown)
        Me.Panel1.Controls.Add(Me.btnPaperForm)
        Me.Panel1.Controls.Add(Me.txtVatRate)
        Me.Panel1.Controls.Add(Me.txtDiscountPercent)
        Me.Panel1.Controls.Add(Me.txtSpecialDiscount)
        Me.Panel1.Controls.Add(Me.txtDiscount)
        Me.Panel1.Controls.Add(Me.txtGrandTotal)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.txtSupplierName)
        Me.Panel1.Controls.Add(Me.txtSupplierTaxID)
        Me.Panel1.Controls.Add(Me.txtFacsimile)
        Me.Panel1.Controls.Add(Me.txtTelephone)
        Me.Panel1.Controls.Add(Me.txtAddress)
        Me.Panel1.Controls.Add(Me.txtReceivedID)
        Me.Panel1.Controls.Add(Me.txtQty)
        Me.Panel1.Controls.Add(Me.txtCusPhone)
        Me.Panel1.Controls.Add(Me.txtCusPostCode)
        Me.Panel1.Controls.Add(Me.txtCusAmphur)
        Me.Panel1.Controls.Add(Me.txtCusAddress)
        Me.Panel1.Controls.Add(Me.txtCusName)
        Me.Panel1.Controls.Add(Me.txtCusProvince)
        Me.Panel1.Controls.Add(Me.txtEmployeeName)
        Me.Panel1.Controls.Add(Me.txtRemark)
        Me.Panel1.Controls.Add(Me.txtVat)
        Me.Panel1.Controls.Add(Me.txtNetTotal)
        Me.Panel1.Controls.Add(Me.optDiscountBaht)
        Me.Panel1.Controls.Add(Me.optDiscountPercent)
        Me.Panel1.Controls.Add(Me.chkVatInclude)
        Me.Panel1.Controls.Add(Me.chkCusEng)
        Me.Panel1.Controls.Add(Me.chkBangkok)
        Me.Panel1.Controls.Add(Me.chkShowDetail)
        Me.Panel1.Controls.Add(Me.cmbTaxType)
        Me.Panel1.Controls.Add(Me.dtpDateInvoice)
        Me.Panel1.Controls.Add(Me.dtpDateReceived)
        Me.Panel1.Controls.Add(Me.txtReceiveValue)
        Me.Panel1.Controls.Add(Me.CurrencyTextBoxX10)
        Me.Panel1.Controls.Add(Me.txtRec)
        Me.Panel1.Controls.Add(Me.txtDetail)
        Me.Panel1.Controls.Add(Me.txtReceivedEntry)
        Me.Panel1.Controls.Add(Me.txtSellerContact)
        Me.Panel1.Controls.Add(Me.txtReceivedRate)
        Me.Panel1.Controls.Add(Me.txtTotalQty)
        Me.Panel1.Controls.Add(Me.CurrencyTextBoxX7)
        Me.Panel1.Controls.Add(Me.CurrencyTextBoxX24)
        Me.Panel1.Controls.Add(Me.CurrencyTextBoxX26)
        Me.Panel1.Controls.Add(Me.CurrencyTextBoxX28)
        Me.Panel1.Controls.Add(Me.CurrencyTextBoxX30)
        Me.Panel1.Controls.Add(Me.CurrencyTextBoxX32)
        Me.Panel1.Controls.Add(Me.grdItemTxtProName)
        Me.Panel1.Controls.Add(Me.grdItemTxtPrice)
        Me.Panel1.Controls.Add(Me.LabelX161)
        Me.Panel1.Controls.Add(Me.lblStaticTaxableP)
        Me.Panel1.Controls.Add(Me.grdItemLblQty)
        Me.Panel1.Controls.Add(Me.grdItemLblProId)
        Me.Panel1.Controls.Add(Me.chkOption)
        Me.Panel1.Controls.Add(Me.chkMode)
        Me.Panel1.Controls.Add(Me.chkItemNameSearch)
        Me.Panel1.Controls.Add(Me.chkCoverPage)
        Me.Panel1.Controls.Add(Me.chkTemplate)
        Me.Panel1.Controls.Add(Me.chkPaper)
        Me.Panel1.Controls.Add(Me.chkSelectAll)
        Me.Panel1.Controls.Add(Me.chk_LockGST)
        Me.Panel1.Controls.Add(Me.cboReceiveMode)
        Me.Panel1.Controls.Add(Me.cboCoverType)
        Me.Panel1.Controls.Add(Me.cboCoverLayout)
        Me.Panel1.Controls.Add(Me.cmbGodown)
        Me.Panel1.Controls.Add(Me.ctlProgress)
        Me.Panel1.Controls.Add(Me.lblStatus)
        Me.Panel1.Controls.Add(Me.dgvData)
        Me.Panel1.Controls.Add(Me.grdItem)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Viewer2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Name = "Panel3"
        '
        'Viewer2
        '
        Me.Viewer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Viewer2.Name = "Viewer2"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(8, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(185, 22)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "btnSave"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(203, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(185, 22)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "btnClose"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(398, 8)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(185, 22)
        Me.btnPreview.TabIndex = 3
        Me.btnPreview.Text = "btnPreview"
        Me.btnPreview.UseVisualStyleBackColor = True
        '
        'btnSearchProduct
        '
        Me.btnSearchProduct.Location = New System.Drawing.Point(593, 8)
        Me.btnSearchProduct.Name = "btnSearchProduct"
        Me.btnSearchProduct.Size = New System.Drawing.Size(185, 22)
        Me.btnSearchProduct.TabIndex = 4
        Me.btnSearchProduct.Text = "btnSearchProduct"
        Me.btnSearchProduct.UseVisualStyleBackColor = True
        '
        'btnSearchSupplier
        '
        Me.btnSearchSupplier.Location = New System.Drawing.Point(788, 8)
        Me.btnSearchSupplier.Name = "btnSearchSupplier"
        Me.btnSearchSupplier.Size = New System.Drawing.Size(185, 22)
        Me.btnSearchSupplier.TabIndex = 5
        Me.btnSearchSupplier.Text = "btnSearchSupplier"
        Me.btnSearchSupplier.UseVisualStyleBackColor = True
        '
        'btnEmployee
        '
        Me.btnEmployee.Location = New System.Drawing.Point(8, 36)
        Me.btnEmployee.Name = "btnEmployee"
        Me.btnEmployee.Size = New System.Drawing.Size(185, 22)
        Me.btnEmployee.TabIndex = 6
        Me.btnEmployee.Text = "btnEmployee"
        Me.btnEmployee.UseVisualStyleBackColor = True
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Location = New System.Drawing.Point(203, 36)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(185, 22)
        Me.btnMoveUp.TabIndex = 7
        Me.btnMoveUp.Text = "btnMoveUp"
        Me.btnMoveUp.UseVisualStyleBackColor = True
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Location = New System.Drawing.Point(398, 36)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(185, 22)
        Me.btnMoveDown.TabIndex = 8
        Me.btnMoveDown.Text = "btnMoveDown"
        Me.btnMoveDown.UseVisualStyleBackColor = True
        '
        'btnPaperForm
        '
        Me.btnPaperForm.Location = New System.Drawing.Point(593, 36)
        Me.btnPaperForm.Name = "btnPaperForm"
        Me.btnPaperForm.Size = New System.Drawing.Size(185, 22)
        Me.btnPaperForm.TabIndex = 9
        Me.btnPaperForm.Text = "btnPaperForm"
        Me.btnPaperForm.UseVisualStyleBackColor = True
        '
        'txtVatRate
        '
        Me.txtVatRate.Location = New System.Drawing.Point(788, 36)
        Me.txtVatRate.Name = "txtVatRate"
        Me.txtVatRate.Size = New System.Drawing.Size(185, 22)
        Me.txtVatRate.TabIndex = 10
        '
        'txtDiscountPercent
        '
        Me.txtDiscountPercent.Location = New System.Drawing.Point(8, 64)
        Me.txtDiscountPercent.Name = "txtDiscountPercent"
        Me.txtDiscountPercent.Size = New System.Drawing.Size(185, 22)
        Me.txtDiscountPercent.TabIndex = 11
        '
        'txtSpecialDiscount
        '
        Me.txtSpecialDiscount.Location = New System.Drawing.Point(203, 64)
        Me.txtSpecialDiscount.Name = "txtSpecialDiscount"
        Me.txtSpecialDiscount.Size = New System.Drawing.Size(185, 22)
        Me.txtSpecialDiscount.TabIndex = 12
        '
        'txtDiscount
        '
        Me.txtDiscount.Location = New System.Drawing.Point(398, 64)
        Me.txtDiscount.Name = "txtDiscount"
        Me.txtDiscount.Size = New System.Drawing.Size(185, 22)
        Me.txtDiscount.TabIndex = 13
        '
        'txtGrandTotal
        '
        Me.txtGrandTotal.Location = New System.Drawing.Point(593, 64)
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.Size = New System.Drawing.Size(185, 22)
        Me.txtGrandTotal.TabIndex = 14
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(788, 64)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(185, 22)
        Me.txtSearch.TabIndex = 15
        '
        'txtSupplierName
        '
        Me.txtSupplierName.Location = New System.Drawing.Point(8, 92)
        Me.txtSupplierName.Name = "txtSupplierName"
        Me.txtSupplierName.Size = New System.Drawing.Size(185, 22)
        Me.txtSupplierName.TabIndex = 16
        '
        'txtSupplierTaxID
        '
        Me.txtSupplierTaxID.Location = New System.Drawing.Point(203, 92)
        Me.txtSupplierTaxID.Name = "txtSupplierTaxID"
        Me.txtSupplierTaxID.Size = New System.Drawing.Size(185, 22)
        Me.txtSupplierTaxID.TabIndex = 17
        '
        'txtFacsimile
        '
        Me.txtFacsimile.Location = New System.Drawing.Point(398, 92)
        Me.txtFacsimile.Name = "txtFacsimile"
        Me.txtFacsimile.Size = New System.Drawing.Size(185, 22)
        Me.txtFacsimile.TabIndex = 18
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(593, 92)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(185, 22)
        Me.txtTelephone.TabIndex = 19
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(788, 92)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(185, 22)
        Me.txtAddress.TabIndex = 20
        '
        'txtReceivedID
        '
        Me.txtReceivedID.Location = New System.Drawing.Point(8, 120)
        Me.txtReceivedID.Name = "txtReceivedID"
        Me.txtReceivedID.Size = New System.Drawing.Size(185, 22)
        Me.txtReceivedID.TabIndex = 21
        '
        'txtQty
        '
        Me.txtQty.Location = New System.Drawing.Point(203, 120)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(185, 22)
        Me.txtQty.TabIndex = 22
        '
        'txtCusPhone
        '
        Me.txtCusPhone.Location = New System.Drawing.Point(398, 120)
        Me.txtCusPhone.Name = "txtCusPhone"
        Me.txtCusPhone.Size = New System.Drawing.Size(185, 22)
        Me.txtCusPhone.TabIndex = 23
        '
        'txtCusPostCode
        '
        Me.txtCusPostCode.Location = New System.Drawing.Point(593, 120)
        Me.txtCusPostCode.Name = "txtCusPostCode"
        Me.txtCusPostCode.Size = New System.Drawing.Size(185, 22)
        Me.txtCusPostCode.TabIndex = 24
        '
        'txtCusAmphur
        '
        Me.txtCusAmphur.Location = New System.Drawing.Point(788, 120)
        Me.txtCusAmphur.Name = "txtCusAmphur"
        Me.txtCusAmphur.Size = New System.Drawing.Size(185, 22)
        Me.txtCusAmphur.TabIndex = 25
        '
        'txtCusAddress
        '
        Me.txtCusAddress.Location = New System.Drawing.Point(8, 148)
        Me.txtCusAddress.Name = "txtCusAddress"
        Me.txtCusAddress.Size = New System.Drawing.Size(185, 22)
        Me.txtCusAddress.TabIndex = 26
        '
        'txtCusName
        '
        Me.txtCusName.Location = New System.Drawing.Point(203, 148)
        Me.txtCusName.Name = "txtCusName"
        Me.txtCusName.Size = New System.Drawing.Size(185, 22)
        Me.txtCusName.TabIndex = 27
        '
        'txtCusProvince
        '
        Me.txtCusProvince.Location = New System.Drawing.Point(398, 148)
        Me.txtCusProvince.Name = "txtCusProvince"
        Me.txtCusProvince.Size = New System.Drawing.Size(185, 22)
        Me.txtCusProvince.TabIndex = 28
        '
        'txtEmployeeName
        '
        Me.txtEmployeeName.Location = New System.Drawing.Point(593, 148)
        Me.txtEmployeeName.Name = "txtEmployeeName"
        Me.txtEmployeeName.Size = New System.Drawing.Size(185, 22)
        Me.txtEmployeeName.TabIndex = 29
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(788, 148)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Size = New System.Drawing.Size(185, 22)
        Me.txtRemark.TabIndex = 30
        '
        'txtVat
        '
        Me.txtVat.Location = New System.Drawing.Point(8, 176)
        Me.txtVat.Name = "txtVat"
        Me.txtVat.Size = New System.Drawing.Size(185, 22)
        Me.txtVat.TabIndex = 31
        '
        'txtNetTotal
        '
        Me.txtNetTotal.Location = New System.Drawing.Point(203, 176)
        Me.txtNetTotal.Name = "txtNetTotal"
        Me.txtNetTotal.Size = New System.Drawing.Size(185, 22)
        Me.txtNetTotal.TabIndex = 32
        '
        'optDiscountBaht
        '
        Me.optDiscountBaht.Location = New System.Drawing.Point(398, 176)
        Me.optDiscountBaht.Name = "optDiscountBaht"
        Me.optDiscountBaht.Size = New System.Drawing.Size(185, 22)
        Me.optDiscountBaht.TabIndex = 33
        Me.optDiscountBaht.Text = "optDiscountBaht"
        Me.optDiscountBaht.UseVisualStyleBackColor = True
        '
        'optDiscountPercent
        '
        Me.optDiscountPercent.Location = New System.Drawing.Point(593, 176)
        Me.optDiscountPercent.Name = "optDiscountPercent"
        Me.optDiscountPercent.Size = New System.Drawing.Size(185, 22)
        Me.optDiscountPercent.TabIndex = 34
        Me.optDiscountPercent.Text = "optDiscountPercent"
        Me.optDiscountPercent.UseVisualStyleBackColor = True
        '
        'chkVatInclude
        '
        Me.chkVatInclude.Location = New System.Drawing.Point(788, 176)
        Me.chkVatInclude.Name = "chkVatInclude"
        Me.chkVatInclude.Size = New System.Drawing.Size(185, 22)
        Me.chkVatInclude.TabIndex = 35
        Me.chkVatInclude.Text = "chkVatInclude"
        Me.chkVatInclude.UseVisualStyleBackColor = True
        '
        'chkCusEng
        '
        Me.chkCusEng.Location = New System.Drawing.Point(8, 204)
        Me.chkCusEng.Name = "chkCusEng"
        Me.chkCusEng.Size = New System.Drawing.Size(185, 22)
        Me.chkCusEng.TabIndex = 36
        Me.chkCusEng.Text = "chkCusEng"
        Me.chkCusEng.UseVisualStyleBackColor = True
        '
        'chkBangkok
        '
        Me.chkBangkok.Location = New System.Drawing.Point(203, 204)
        Me.chkBangkok.Name = "chkBangkok"
        Me.chkBangkok.Size = New System.Drawing.Size(185, 22)
        Me.chkBangkok.TabIndex = 37
        Me.chkBangkok.Text = "chkBangkok"
        Me.chkBangkok.UseVisualStyleBackColor = True
        '
        'chkShowDetail
        '
        Me.chkShowDetail.Location = New System.Drawing.Point(398, 204)
        Me.chkShowDetail.Name = "chkShowDetail"
        Me.chkShowDetail.Size = New System.Drawing.Size(185, 22)
        Me.chkShowDetail.TabIndex = 38
        Me.chkShowDetail.Text = "chkShowDetail"
        Me.chkShowDetail.UseVisualStyleBackColor = True
        '
        'cmbTaxType
        '
        Me.cmbTaxType.Location = New System.Drawing.Point(593, 204)
        Me.cmbTaxType.Name = "cmbTaxType"
        Me.cmbTaxType.Size = New System.Drawing.Size(185, 22)
        Me.cmbTaxType.TabIndex = 39
        '
        'dtpDateInvoice
        '
        Me.dtpDateInvoice.Location = New System.Drawing.Point(788, 204)
        Me.dtpDateInvoice.Name = "dtpDateInvoice"
        Me.dtpDateInvoice.Size = New System.Drawing.Size(185, 22)
        Me.dtpDateInvoice.TabIndex = 40
        '
        'dtpDateReceived
        '
        Me.dtpDateReceived.Location = New System.Drawing.Point(8, 232)
        Me.dtpDateReceived.Name = "dtpDateReceived"
        Me.dtpDateReceived.Size = New System.Drawing.Size(185, 22)
        Me.dtpDateReceived.TabIndex = 41
        '
        'txtReceiveValue
        '
        Me.txtReceiveValue.Location = New System.Drawing.Point(203, 232)
        Me.txtReceiveValue.Name = "txtReceiveValue"
        Me.txtReceiveValue.Size = New System.Drawing.Size(185, 22)
        Me.txtReceiveValue.TabIndex = 42
        '
        'CurrencyTextBoxX10
        '
        Me.CurrencyTextBoxX10.Location = New System.Drawing.Point(398, 232)
        Me.CurrencyTextBoxX10.Name = "CurrencyTextBoxX10"
        Me.CurrencyTextBoxX10.Size = New System.Drawing.Size(185, 22)
        Me.CurrencyTextBoxX10.TabIndex = 43
        '
        'txtRec
        '
        Me.txtRec.Location = New System.Drawing.Point(593, 232)
        Me.txtRec.Name = "txtRec"
        Me.txtRec.Size = New System.Drawing.Size(185, 22)
        Me.txtRec.TabIndex = 44
        '
        'txtDetail
        '
        Me.txtDetail.Location = New System.Drawing.Point(788, 232)
        Me.txtDetail.Name = "txtDetail"
        Me.txtDetail.Size = New System.Drawing.Size(185, 22)
        Me.txtDetail.TabIndex = 45
        '
        'txtReceivedEntry
        '
        Me.txtReceivedEntry.Location = New System.Drawing.Point(8, 260)
        Me.txtReceivedEntry.Name = "txtReceivedEntry"
        Me.txtReceivedEntry.Size = New System.Drawing.Size(185, 22)
        Me.txtReceivedEntry.TabIndex = 46
        '
        'txtSellerContact
        '
        Me.txtSellerContact.Location = New System.Drawing.Point(203, 260)
        Me.txtSellerContact.Name = "txtSellerContact"
        Me.txtSellerContact.Size = New System.Drawing.Size(185, 22)
        Me.txtSellerContact.TabIndex = 47
        '
        'txtReceivedRate
        '
        Me.txtReceivedRate.Location = New System.Drawing.Point(398, 260)
        Me.txtReceivedRate.Name = "txtReceivedRate"
        Me.txtReceivedRate.Size = New System.Drawing.Size(185, 22)
        Me.txtReceivedRate.TabIndex = 48
        '
        'txtTotalQty
        '
        Me.txtTotalQty.Location = New System.Drawing.Point(593, 260)
        Me.txtTotalQty.Name = "txtTotalQty"
        Me.txtTotalQty.Size = New System.Drawing.Size(185, 22)
        Me.txtTotalQty.TabIndex = 49
        '
        'CurrencyTextBoxX7
        '
        Me.CurrencyTextBoxX7.Location = New System.Drawing.Point(788, 260)
        Me.CurrencyTextBoxX7.Name = "CurrencyTextBoxX7"
        Me.CurrencyTextBoxX7.Size = New System.Drawing.Size(185, 22)
        Me.CurrencyTextBoxX7.TabIndex = 50
        '
        'CurrencyTextBoxX24
        '
        Me.CurrencyTextBoxX24.Location = New System.Drawing.Point(8, 288)
        Me.CurrencyTextBoxX24.Name = "CurrencyTextBoxX24"
        Me.CurrencyTextBoxX24.Size = New System.Drawing.Size(185, 22)
        Me.CurrencyTextBoxX24.TabIndex = 51
        '
        'CurrencyTextBoxX26
        '
        Me.CurrencyTextBoxX26.Location = New System.Drawing.Point(203, 288)
        Me.CurrencyTextBoxX26.Name = "CurrencyTextBoxX26"
        Me.CurrencyTextBoxX26.Size = New System.Drawing.Size(185, 22)
        Me.CurrencyTextBoxX26.TabIndex = 52
        '
        'CurrencyTextBoxX28
        '
        Me.CurrencyTextBoxX28.Location = New System.Drawing.Point(398, 288)
        Me.CurrencyTextBoxX28.Name = "CurrencyTextBoxX28"
        Me.CurrencyTextBoxX28.Size = New System.Drawing.Size(185, 22)
        Me.CurrencyTextBoxX28.TabIndex = 53
        '
        'CurrencyTextBoxX30
        '
        Me.CurrencyTextBoxX30.Location = New System.Drawing.Point(593, 288)
        Me.CurrencyTextBoxX30.Name = "CurrencyTextBoxX30"
        Me.CurrencyTextBoxX30.Size = New System.Drawing.Size(185, 22)
        Me.CurrencyTextBoxX30.TabIndex = 54
        '
        'CurrencyTextBoxX32
        '
        Me.CurrencyTextBoxX32.Location = New System.Drawing.Point(788, 288)
        Me.CurrencyTextBoxX32.Name = "CurrencyTextBoxX32"
        Me.CurrencyTextBoxX32.Size = New System.Drawing.Size(185, 22)
        Me.CurrencyTextBoxX32.TabIndex = 55
        '
        'grdItemTxtProName
        '
        Me.grdItemTxtProName.Location = New System.Drawing.Point(8, 316)
        Me.grdItemTxtProName.Name = "grdItemTxtProName"
        Me.grdItemTxtProName.Size = New System.Drawing.Size(185, 22)
        Me.grdItemTxtProName.TabIndex = 56
        '
        'grdItemTxtPrice
        '
        Me.grdItemTxtPrice.Location = New System.Drawing.Point(203, 316)
        Me.grdItemTxtPrice.Name = "grdItemTxtPrice"
        Me.grdItemTxtPrice.Size = New System.Drawing.Size(185, 22)
        Me.grdItemTxtPrice.TabIndex = 57
        '
        'LabelX161
        '
        Me.LabelX161.Location = New System.Drawing.Point(398, 316)
        Me.LabelX161.Name = "LabelX161"
        Me.LabelX161.Size = New System.Drawing.Size(185, 22)
        Me.LabelX161.TabIndex = 58
        Me.LabelX161.Text = "LabelX161"
        '
        'lblSaved
        '
        Me.lblSaved.Location = New System.Drawing.Point(593, 316)
        Me.lblSaved.Name = "lblSaved"
        Me.lblSaved.Size = New System.Drawing.Size(185, 22)
        Me.lblSaved.TabIndex = 59
        Me.lblSaved.Text = "lblSaved"
        '
        'lblNotSaved
        '
        Me.lblNotSaved.Location = New System.Drawing.Point(788, 316)
        Me.lblNotSaved.Name = "lblNotSaved"
        Me.lblNotSaved.Size = New System.Drawing.Size(185, 22)
        Me.lblNotSaved.TabIndex = 60
        Me.lblNotSaved.Text = "lblNotSaved"
        '
        'lblStaticTaxableP
        '
        Me.lblStaticTaxableP.Location = New System.Drawing.Point(8, 344)
        Me.lblStaticTaxableP.Name = "lblStaticTaxableP"
        Me.lblStaticTaxableP.Size = New System.Drawing.Size(185, 22)
        Me.lblStaticTaxableP.TabIndex = 61
        Me.lblStaticTaxableP.Text = "lblStaticTaxableP"
        '
        'grdItemLblQty
        '
        Me.grdItemLblQty.Location = New System.Drawing.Point(203, 344)
        Me.grdItemLblQty.Name = "grdItemLblQty"
        Me.grdItemLblQty.Size = New System.Drawing.Size(185, 22)
        Me.grdItemLblQty.TabIndex = 62
        Me.grdItemLblQty.Text = "grdItemLblQty"
        '
        'grdItemLblProId
        '
        Me.grdItemLblProId.Location = New System.Drawing.Point(398, 344)
        Me.grdItemLblProId.Name = "grdItemLblProId"
        Me.grdItemLblProId.Size = New System.Drawing.Size(185, 22)
        Me.grdItemLblProId.TabIndex = 63
        Me.grdItemLblProId.Text = "grdItemLblProId"
        '
        'chkOption
        '
        Me.chkOption.Location = New System.Drawing.Point(593, 344)
        Me.chkOption.Name = "chkOption"
        Me.chkOption.Size = New System.Drawing.Size(185, 22)
        Me.chkOption.TabIndex = 64
        Me.chkOption.Text = "chkOption"
        Me.chkOption.UseVisualStyleBackColor = True
        '
        'chkMode
        '
        Me.chkMode.Location = New System.Drawing.Point(788, 344)
        Me.chkMode.Name = "chkMode"
        Me.chkMode.Size = New System.Drawing.Size(185, 22)
        Me.chkMode.TabIndex = 65
        Me.chkMode.Text = "chkMode"
        Me.chkMode.UseVisualStyleBackColor = True
        '
        'chkItemNameSearch
        '
        Me.chkItemNameSearch.Location = New System.Drawing.Point(8, 372)
        Me.chkItemNameSearch.Name = "chkItemNameSearch"
        Me.chkItemNameSearch.Size = New System.Drawing.Size(185, 22)
        Me.chkItemNameSearch.TabIndex = 66
        Me.chkItemNameSearch.Text = "chkItemNameSearch"
        Me.chkItemNameSearch.UseVisualStyleBackColor = True
        '
        'chkCoverPage
        '
        Me.chkCoverPage.Location = New System.Drawing.Point(203, 372)
        Me.chkCoverPage.Name = "chkCoverPage"
        Me.chkCoverPage.Size = New System.Drawing.Size(185, 22)
        Me.chkCoverPage.TabIndex = 67
        Me.chkCoverPage.Text = "chkCoverPage"
        Me.chkCoverPage.UseVisualStyleBackColor = True
        '
        'chkTemplate
        '
        Me.chkTemplate.Location = New System.Drawing.Point(398, 372)
        Me.chkTemplate.Name = "chkTemplate"
        Me.chkTemplate.Size = New System.Drawing.Size(185, 22)
        Me.chkTemplate.TabIndex = 68
        Me.chkTemplate.Text = "chkTemplate"
        Me.chkTemplate.UseVisualStyleBackColor = True
        '
        'chkPaper
        '
        Me.chkPaper.Location = New System.Drawing.Point(593, 372)
        Me.chkPaper.Name = "chkPaper"
        Me.chkPaper.Size = New System.Drawing.Size(185, 22)
        Me.chkPaper.TabIndex = 69
        Me.chkPaper.Text = "chkPaper"
        Me.chkPaper.UseVisualStyleBackColor = True
        '
        'chkSelectAll
        '
        Me.chkSelectAll.Location = New System.Drawing.Point(788, 372)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(185, 22)
        Me.chkSelectAll.TabIndex = 70
        Me.chkSelectAll.Text = "chkSelectAll"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'chk_LockGST
        '
        Me.chk_LockGST.Location = New System.Drawing.Point(8, 400)
        Me.chk_LockGST.Name = "chk_LockGST"
        Me.chk_LockGST.Size = New System.Drawing.Size(185, 22)
        Me.chk_LockGST.TabIndex = 71
        Me.chk_LockGST.Text = "chk_LockGST"
        Me.chk_LockGST.UseVisualStyleBackColor = True
        '
        'cboReceiveMode
        '
        Me.cboReceiveMode.Location = New System.Drawing.Point(203, 400)
        Me.cboReceiveMode.Name = "cboReceiveMode"
        Me.cboReceiveMode.Size = New System.Drawing.Size(185, 22)
        Me.cboReceiveMode.TabIndex = 72
        '
        'cboCoverType
        '
        Me.cboCoverType.Location = New System.Drawing.Point(398, 400)
        Me.cboCoverType.Name = "cboCoverType"
        Me.cboCoverType.Size = New System.Drawing.Size(185, 22)
        Me.cboCoverType.TabIndex = 73
        '
        'cboCoverLayout
        '
        Me.cboCoverLayout.Location = New System.Drawing.Point(593, 400)
        Me.cboCoverLayout.Name = "cboCoverLayout"
        Me.cboCoverLayout.Size = New System.Drawing.Size(185, 22)
        Me.cboCoverLayout.TabIndex = 74
        '
        'cmbGodown
        '
        Me.cmbGodown.Location = New System.Drawing.Point(788, 400)
        Me.cmbGodown.Name = "cmbGodown"
        Me.cmbGodown.Size = New System.Drawing.Size(185, 22)
        Me.cmbGodown.TabIndex = 75
        '
        'ctlProgress
        '
        Me.ctlProgress.Location = New System.Drawing.Point(8, 428)
        Me.ctlProgress.Name = "ctlProgress"
        Me.ctlProgress.Size = New System.Drawing.Size(185, 22)
        Me.ctlProgress.TabIndex = 76
        '
        'lblStatus
        '
        Me.lblStatus.Controls.Add(Me.pnlSaved)
        Me.lblStatus.Controls.Add(Me.pnlNotSaved)
        Me.lblStatus.Location = New System.Drawing.Point(8, 464)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.SelectedTabIndex = 0
        Me.lblStatus.Size = New System.Drawing.Size(380, 60)
        Me.lblStatus.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabItemSaved, Me.tabItemNotSaved})
        '
        'pnlSaved
        '
        Me.pnlSaved.Controls.Add(Me.lblSaved)
        Me.pnlSaved.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSaved.Name = "pnlSaved"
        Me.pnlSaved.TabItem = Me.tabItemSaved
        '
        'tabItemSaved
        '
        Me.tabItemSaved.AttachedControl = Me.pnlSaved
        Me.tabItemSaved.Name = "tabItemSaved"
        '
        'pnlNotSaved
        '
        Me.pnlNotSaved.Controls.Add(Me.lblNotSaved)
        Me.pnlNotSaved.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNotSaved.Name = "pnlNotSaved"
        Me.pnlNotSaved.TabItem = Me.tabItemNotSaved
        '
        'tabItemNotSaved
        '
        Me.tabItemNotSaved.AttachedControl = Me.pnlNotSaved
        Me.tabItemNotSaved.Name = "tabItemNotSaved"
        '
        'dgvData
        '
        'The line edit handler reads quantity and price at 2 and 3, the discount amount at 5 and the
        'discount percent at 6.
        Me.dgvData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colProductCode, Me.colProductName, Me.colQty, Me.colPricePerItem, Me.colAmount, Me.colDiscountAmount, Me.colDiscountPercent, Me.colPriceAftDiscount})
        Me.dgvData.Location = New System.Drawing.Point(8, 532)
        Me.dgvData.Name = "dgvData"
        Me.dgvData.Size = New System.Drawing.Size(960, 220)
        Me.dgvData.TabIndex = 77
        '
        'colProductCode
        '
        Me.colProductCode.HeaderText = "colProductCode"
        Me.colProductCode.Name = "colProductCode"
        '
        'colProductName
        '
        Me.colProductName.HeaderText = "colProductName"
        Me.colProductName.Name = "colProductName"
        '
        'colQty
        '
        Me.colQty.HeaderText = "colQty"
        Me.colQty.Name = "colQty"
        '
        'colPricePerItem
        '
        Me.colPricePerItem.HeaderText = "colPricePerItem"
        Me.colPricePerItem.Name = "colPricePerItem"
        '
        'colAmount
        '
        Me.colAmount.HeaderText = "colAmount"
        Me.colAmount.Name = "colAmount"
        '
        'colDiscountPercent
        '
        Me.colDiscountPercent.HeaderText = "colDiscountPercent"
        Me.colDiscountPercent.Name = "colDiscountPercent"
        '
        'colDiscountAmount
        '
        Me.colDiscountAmount.HeaderText = "colDiscountAmount"
        Me.colDiscountAmount.Name = "colDiscountAmount"
        '
        'colPriceAftDiscount
        '
        Me.colPriceAftDiscount.HeaderText = "colPriceAftDiscount"
        Me.colPriceAftDiscount.Name = "colPriceAftDiscount"
        '
        'grdItem
        '
        Me.grdItem.Location = New System.Drawing.Point(8, 760)
        Me.grdItem.MainView = Me.grvItem
        Me.grdItem.Name = "grdItem"
        Me.grdItem.Size = New System.Drawing.Size(960, 160)
        Me.grdItem.TabIndex = 78
        Me.grdItem.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvItem})
        '
        'grvItem
        '
        Me.grvItem.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.grvItemSecColProId, Me.grvItemSecColProName, Me.grvItemSecColPrice, Me.grvItemSecColQty, Me.grvItemSecColBatchnumber})
        Me.grvItem.GridControl = Me.grdItem
        Me.grvItem.Name = "grvItem"
        '
        'grvItemSecColProId
        '
        Me.grvItemSecColProId.Name = "grvItemSecColProId"
        Me.grvItemSecColProId.Visible = True
        Me.grvItemSecColProId.VisibleIndex = 0
        '
        'grvItemSecColProName
        '
        Me.grvItemSecColProName.Name = "grvItemSecColProName"
        Me.grvItemSecColProName.Visible = True
        Me.grvItemSecColProName.VisibleIndex = 1
        '
        'grvItemSecColPrice
        '
        Me.grvItemSecColPrice.Name = "grvItemSecColPrice"
        Me.grvItemSecColPrice.Visible = True
        Me.grvItemSecColPrice.VisibleIndex = 2
        '
        'grvItemSecColQty
        '
        Me.grvItemSecColQty.Name = "grvItemSecColQty"
        Me.grvItemSecColQty.Visible = True
        Me.grvItemSecColQty.VisibleIndex = 3
        '
        'grvItemSecColBatchnumber
        '
        Me.grvItemSecColBatchnumber.Name = "grvItemSecColBatchnumber"
        Me.grvItemSecColBatchnumber.Visible = True
        Me.grvItemSecColBatchnumber.VisibleIndex = 4
        '
        'frmReceivedDetail
        '
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.tabReceived)
        Me.KeyPreview = True
        Me.Name = "frmReceivedDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.tabReceived.ResumeLayout(False)
        Me.lblStatus.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
End Class
