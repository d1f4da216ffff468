Partial Class frmQuotationMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuotationMain))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.MetroToolbar1 = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem16 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem28 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem29 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem33 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem34 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem36 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem37 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem38 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem39 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem35 = New DevComponents.DotNetBar.ButtonItem()
        Me.grpFilter = New System.Windows.Forms.GroupBox()
        Me.grpSubData = New System.Windows.Forms.GroupBox()
        Me.btnQAddCust = New System.Windows.Forms.Button()
        Me.dtpTEDate = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dtpFDDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chKActive = New System.Windows.Forms.CheckBox()
        Me.tblCustList = New DevExpress.XtraGrid.GridControl()
        Me.tblQCustView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnQuery = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtQBSOName = New System.Windows.Forms.TextBox()
        Me.QuotationGrid = New DevExpress.XtraGrid.GridControl()
        Me.QuotationGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.chkSearchProduct = New System.Windows.Forms.CheckBox()
        Me.dtpDateBegin = New System.Windows.Forms.DateTimePicker()
        Me.dtpDateEnd = New System.Windows.Forms.DateTimePicker()
        Me.cmbCustomer = New System.Windows.Forms.ComboBox()
        Me.firstOptionItem = New System.Windows.Forms.RadioButton()
        Me.secondOptionItem = New System.Windows.Forms.RadioButton()
        Me.CmbCartonQtyVisible = New System.Windows.Forms.ComboBox()
        Me.CmbTotalHTVisible = New System.Windows.Forms.ComboBox()
        Me.CmbDiscountVisible = New System.Windows.Forms.ComboBox()
        Me.itemEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.itemDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepoCmbAlingmt = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        CType(Me.QuotationGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuotationGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutPanel.SuspendLayout()
        Me.MetroToolbar1.SuspendLayout()
        Me.grpFilter.SuspendLayout()
        Me.grpSubData.SuspendLayout()
        CType(Me.tblCustList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblQCustView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MetroToolbar1
        '
        Me.MetroToolbar1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.MetroToolbar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroToolbar1.ContainerControlProcessDialogKey = True
        Me.MetroToolbar1.Controls.Add(Me.LabelX7)
        Me.MetroToolbar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.MetroToolbar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MetroToolbar1.DragDropSupport = True
        Me.MetroToolbar1.Expanded = True
        Me.MetroToolbar1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetroToolbar1.ForeColor = System.Drawing.Color.Black
        Me.MetroToolbar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem1, Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5, Me.ButtonItem6, Me.ButtonItem11, Me.ButtonItem16, Me.ButtonItem23, Me.ButtonItem29, Me.ButtonItem33, Me.ButtonItem37, Me.ButtonItem35})
        Me.MetroToolbar1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.MetroToolbar1.Location = New System.Drawing.Point(0, 0)
        Me.MetroToolbar1.Name = "MetroToolbar1"
        Me.MetroToolbar1.Size = New System.Drawing.Size(2040, 134)
        Me.MetroToolbar1.TabIndex = 2
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelX7.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(0, 114)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(2040, 20)
        Me.LabelX7.TabIndex = 2
        Me.LabelX7.Text = "Quotation Quote"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "New"
        Me.ButtonItem1.Visible = False
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "Duplicate"
        Me.ButtonItem2.Visible = False
        '
        'ButtonItem3
        '
        Me.ButtonItem3.BeginGroup = True
        Me.ButtonItem3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Edit"
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Active"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem5.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "Inactive"
        '
        'ButtonItem6
        '
        Me.ButtonItem6.BeginGroup = True
        Me.ButtonItem6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem6.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.Text = "Delete"
        '
        'ButtonItem11
        '
        Me.ButtonItem11.BeginGroup = True
        Me.ButtonItem11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem11.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.SubItemsExpandWidth = 14
        Me.ButtonItem11.Text = "Cancel"
        '
        'ButtonItem16
        '
        Me.ButtonItem16.BeginGroup = True
        Me.ButtonItem16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem16.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem16.Name = "ButtonItem16"
        Me.ButtonItem16.Text = "Save"
        Me.ButtonItem16.Visible = False
        '
        'ButtonItem23
        '
        Me.ButtonItem23.BeginGroup = True
        Me.ButtonItem23.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem23.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem24, Me.ButtonItem28})
        Me.ButtonItem23.SubItemsExpandWidth = 14
        Me.ButtonItem23.Text = "Open"
        '
        'ButtonItem24
        '
        Me.ButtonItem24.Name = "ButtonItem24"
        Me.ButtonItem24.Text = "Lock"
        '
        'ButtonItem28
        '
        Me.ButtonItem28.Name = "ButtonItem28"
        Me.ButtonItem28.Text = "Approve"
        '
        'ButtonItem29
        '
        Me.ButtonItem29.BeginGroup = True
        Me.ButtonItem29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem29.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem29.Name = "ButtonItem29"
        Me.ButtonItem29.SubItemsExpandWidth = 14
        Me.ButtonItem29.Text = "Reject"
        Me.ButtonItem29.Visible = False
        '
        'ButtonItem33
        '
        Me.ButtonItem33.BeginGroup = True
        Me.ButtonItem33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem33.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem33.Name = "ButtonItem33"
        Me.ButtonItem33.PersonalizedMenus = DevComponents.DotNetBar.ePersonalizedMenus.Both
        Me.ButtonItem33.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem34, Me.ButtonItem36})
        Me.ButtonItem33.SubItemsExpandWidth = 14
        Me.ButtonItem33.Text = "Send Notification"
        '
        'ButtonItem34
        '
        Me.ButtonItem34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem34.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem34.Name = "ButtonItem34"
        Me.ButtonItem34.Text = "Clone Data"
        '
        'ButtonItem36
        '
        Me.ButtonItem36.Checked = True
        Me.ButtonItem36.Name = "ButtonItem36"
        Me.ButtonItem36.Text = "Send SMS"
        '
        'ButtonItem37
        '
        Me.ButtonItem37.BeginGroup = True
        Me.ButtonItem37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem37.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem37.Name = "ButtonItem37"
        Me.ButtonItem37.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem38, Me.ButtonItem39})
        Me.ButtonItem37.SubItemsExpandWidth = 14
        Me.ButtonItem37.Text = "Print"
        Me.ButtonItem37.Visible = False
        '
        'ButtonItem38
        '
        Me.ButtonItem38.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem38.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem38.Name = "ButtonItem38"
        Me.ButtonItem38.Text = "Print Preview"
        '
        'ButtonItem39
        '
        Me.ButtonItem39.Name = "ButtonItem39"
        Me.ButtonItem39.Text = "Print Quotation"
        '
        'ButtonItem35
        '
        Me.ButtonItem35.BeginGroup = True
        Me.ButtonItem35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonItem35.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem35.Name = "ButtonItem35"
        Me.ButtonItem35.Text = "Exit"
        '
        'grpFilter
        '
        Me.grpFilter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpFilter.Controls.Add(Me.grpSubData)
        Me.grpFilter.Controls.Add(Me.chKActive)
        Me.grpFilter.Controls.Add(Me.tblCustList)
        Me.grpFilter.Controls.Add(Me.btnQuery)
        Me.grpFilter.Controls.Add(Me.Label2)
        Me.grpFilter.Controls.Add(Me.Label1)
        Me.grpFilter.Controls.Add(Me.txtQBSOName)
        Me.grpFilter.Font = New System.Drawing.Font("Segoe UI", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFilter.Location = New System.Drawing.Point(2, 136)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(2036, 862)
        Me.grpFilter.TabIndex = 4
        Me.grpFilter.TabStop = False
        Me.grpFilter.Text = "Filter"
        '
        'grpSubData
        '
        Me.grpSubData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSubData.Controls.Add(Me.btnQAddCust)
        Me.grpSubData.Controls.Add(Me.dtpTEDate)
        Me.grpSubData.Controls.Add(Me.Label13)
        Me.grpSubData.Controls.Add(Me.dtpFDDate)
        Me.grpSubData.Controls.Add(Me.Label6)
        Me.grpSubData.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSubData.Location = New System.Drawing.Point(15, 170)
        Me.grpSubData.Name = "grpSubData"
        Me.grpSubData.Size = New System.Drawing.Size(2006, 110)
        Me.grpSubData.TabIndex = 3
        Me.grpSubData.TabStop = False
        Me.grpSubData.Text = "Quotation Details"
        '
        'btnQAddCust
        '
        Me.btnQAddCust.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQAddCust.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQAddCust.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btnQAddCust.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnQAddCust.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQAddCust.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnQAddCust.Location = New System.Drawing.Point(1470, 35)
        Me.btnQAddCust.Name = "btnQAddCust"
        Me.btnQAddCust.Size = New System.Drawing.Size(520, 60)
        Me.btnQAddCust.TabIndex = 1
        Me.btnQAddCust.Text = "Add New Customer to Database"
        Me.btnQAddCust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnQAddCust.UseVisualStyleBackColor = True
        '
        'dtpTEDate
        '
        Me.dtpTEDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpTEDate.Location = New System.Drawing.Point(1090, 45)
        Me.dtpTEDate.Name = "dtpTEDate"
        Me.dtpTEDate.Size = New System.Drawing.Size(360, 43)
        Me.dtpTEDate.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(775, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(304, 37)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Quotation End Date :"
        '
        'dtpFDDate
        '
        Me.dtpFDDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpFDDate.Location = New System.Drawing.Point(395, 45)
        Me.dtpFDDate.Name = "dtpFDDate"
        Me.dtpFDDate.Size = New System.Drawing.Size(360, 43)
        Me.dtpFDDate.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(20, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(366, 37)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Quotation Starting Date :"
        '
        'chKActive
        '
        Me.chKActive.AutoSize = True
        Me.chKActive.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chKActive.Location = New System.Drawing.Point(1280, 110)
        Me.chKActive.Name = "chKActive"
        Me.chKActive.Size = New System.Drawing.Size(130, 41)
        Me.chKActive.TabIndex = 4
        Me.chKActive.Text = "Active ?"
        Me.chKActive.UseVisualStyleBackColor = True
        '
        'tblCustList
        '
        Me.tblCustList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblCustList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tblCustList.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tblCustList.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode1.RelationName = "Level1"
        Me.tblCustList.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.tblCustList.Location = New System.Drawing.Point(25, 295)
        Me.tblCustList.MainView = Me.tblQCustView
        Me.tblCustList.Name = "tblCustList"
        Me.tblCustList.Size = New System.Drawing.Size(1986, 550)
        Me.tblCustList.TabIndex = 6
        Me.tblCustList.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.tblQCustView})
        '
        'tblQCustView
        '
        Me.tblQCustView.Appearance.EvenRow.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblQCustView.Appearance.EvenRow.Options.UseFont = True
        Me.tblQCustView.Appearance.FooterPanel.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tblQCustView.Appearance.FooterPanel.Options.UseFont = True
        Me.tblQCustView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblQCustView.Appearance.HeaderPanel.Options.UseFont = True
        Me.tblQCustView.Appearance.OddRow.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblQCustView.Appearance.OddRow.Options.UseFont = True
        Me.tblQCustView.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblQCustView.Appearance.Row.Options.UseFont = True
        Me.tblQCustView.FixedLineWidth = 3
        Me.tblQCustView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.tblQCustView.GridControl = Me.tblCustList
        Me.tblQCustView.Name = "tblQCustView"
        Me.tblQCustView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.tblQCustView.OptionsBehavior.Editable = False
        Me.tblQCustView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.tblQCustView.OptionsView.ColumnAutoWidth = False
        Me.tblQCustView.OptionsView.EnableAppearanceEvenRow = True
        Me.tblQCustView.OptionsView.ShowFooter = True
        Me.tblQCustView.OptionsView.ShowGroupPanel = False
        Me.tblQCustView.RowHeight = 40
        '
        'btnQuery
        '
        Me.btnQuery.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQuery.Location = New System.Drawing.Point(1420, 103)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Size = New System.Drawing.Size(70, 60)
        Me.btnQuery.TabIndex = 3
        Me.btnQuery.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(300, 37)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Human Vendor Data :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(20, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 37)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Vendor Name :"
        '
        'txtQBSOName
        '
        Me.txtQBSOName.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQBSOName.Location = New System.Drawing.Point(548, 107)
        Me.txtQBSOName.Name = "txtQBSOName"
        Me.txtQBSOName.Size = New System.Drawing.Size(700, 49)
        Me.txtQBSOName.TabIndex = 2
        '
        'frmQuotationMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(16.0!, 31.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(2040, 1001)
        '
        'QuotationGrid
        '
        Me.QuotationGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QuotationGrid.MainView = Me.QuotationGridView
        Me.QuotationGrid.Name = "QuotationGrid"
        Me.QuotationGrid.TabIndex = 3
        Me.QuotationGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.QuotationGridView})
        '
        'QuotationGridView
        '
        Me.QuotationGridView.GridControl = Me.QuotationGrid
        Me.QuotationGridView.Name = "QuotationGridView"
        Me.QuotationGridView.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "prneprRate")
        Me.QuotationGridView.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "prnefnTotalAmount")
        '
        'LayoutPanel
        '
        Me.LayoutPanel.AutoSize = True
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.LayoutPanel.Name = "LayoutPanel"
        Me.LayoutPanel.TabIndex = 2
        Me.LayoutPanel.Controls.Add(Me.txtSearch)
        Me.LayoutPanel.Controls.Add(Me.lblRecordCount)
        Me.LayoutPanel.Controls.Add(Me.lblInfo)
        Me.LayoutPanel.Controls.Add(Me.btnShowAll)
        Me.LayoutPanel.Controls.Add(Me.chkSearchProduct)
        Me.LayoutPanel.Controls.Add(Me.dtpDateBegin)
        Me.LayoutPanel.Controls.Add(Me.dtpDateEnd)
        Me.btnSearchDate = New System.Windows.Forms.Button()
        Me.btnSearchDate.Name = "btnSearchDate"
        Me.btnSearchDate.Text = "btnSearchDate"
        Me.LayoutPanel.Controls.Add(Me.btnSearchDate)
        Me.LayoutPanel.Controls.Add(Me.cmbCustomer)
        Me.LayoutPanel.Controls.Add(Me.firstOptionItem)
        Me.LayoutPanel.Controls.Add(Me.secondOptionItem)
        Me.LayoutPanel.Controls.Add(Me.CmbCartonQtyVisible)
        Me.LayoutPanel.Controls.Add(Me.CmbTotalHTVisible)
        Me.LayoutPanel.Controls.Add(Me.CmbDiscountVisible)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.TabIndex = 0
        Me.lblRecordCount.Name = "lblRecordCount"
        Me.lblRecordCount.TabIndex = 1
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.TabIndex = 2
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.TabIndex = 3
        Me.chkSearchProduct.Name = "chkSearchProduct"
        Me.chkSearchProduct.TabIndex = 4
        Me.dtpDateBegin.Name = "dtpDateBegin"
        Me.dtpDateBegin.TabIndex = 5
        Me.dtpDateEnd.Name = "dtpDateEnd"
        Me.dtpDateEnd.TabIndex = 6
        Me.cmbCustomer.Name = "cmbCustomer"
        Me.cmbCustomer.TabIndex = 7
        Me.firstOptionItem.Name = "firstOptionItem"
        Me.firstOptionItem.TabIndex = 8
        Me.secondOptionItem.Name = "secondOptionItem"
        Me.secondOptionItem.TabIndex = 9
        Me.CmbCartonQtyVisible.Name = "CmbCartonQtyVisible"
        Me.CmbCartonQtyVisible.TabIndex = 10
        Me.CmbTotalHTVisible.Name = "CmbTotalHTVisible"
        Me.CmbTotalHTVisible.TabIndex = 11
        Me.CmbDiscountVisible.Name = "CmbDiscountVisible"
        Me.CmbDiscountVisible.TabIndex = 12
        Me.lblRecordCount.AutoSize = True
        Me.lblInfo.AutoSize = True
        Me.chkSearchProduct.AutoSize = True
        Me.firstOptionItem.AutoSize = True
        Me.secondOptionItem.AutoSize = True
        Me.itemEdit.Name = "itemEdit"
        Me.itemDelete.Name = "itemDelete"
        Me.itemExportXLS = New DevComponents.DotNetBar.ButtonItem()
        Me.itemExportXLS.Name = "itemExportXLS"
        Me.itemExportXLS.Text = "itemExportXLS"
        Me.btnItemGroupDateQuotation = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemGroupDateQuotation.Name = "btnItemGroupDateQuotation"
        Me.btnItemGroupDateQuotation.Text = "btnItemGroupDateQuotation"
        Me.MetroToolbar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemEdit, Me.itemDelete, Me.itemExportXLS, Me.btnItemGroupDateQuotation})
        ' The list's toolbar and count labels under the names that the delete and export code uses.
        Me.MainToolbar = Me.MetroToolbar1
        Me.TotalLabel = Me.lblRecordCount
        Me.StatusLabel = Me.lblInfo
        Me.Controls.Add(Me.QuotationGrid)
        Me.Controls.Add(Me.LayoutPanel)
        Me.Controls.Add(Me.grpFilter)
        Me.Controls.Add(Me.MetroToolbar1)
        Me.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmQuotationMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Purchase Requisition Main"
        Me.MetroToolbar1.ResumeLayout(False)
        Me.grpFilter.ResumeLayout(False)
        Me.grpFilter.PerformLayout()
        Me.grpSubData.ResumeLayout(False)
        Me.grpSubData.PerformLayout()
        CType(Me.tblCustList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblQCustView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuotationGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuotationGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutPanel.ResumeLayout(False)
        Me.LayoutPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem23 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem24 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem28 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem29 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem33 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem34 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem36 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem37 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem38 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem39 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem35 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents grpFilter As System.Windows.Forms.GroupBox
    Friend WithEvents grpSubData As System.Windows.Forms.GroupBox
    Friend WithEvents btnQAddCust As System.Windows.Forms.Button
    Friend WithEvents dtpTEDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dtpFDDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chKActive As System.Windows.Forms.CheckBox
    Friend WithEvents tblCustList As DevExpress.XtraGrid.GridControl
    Friend WithEvents tblQCustView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnQuery As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtQBSOName As System.Windows.Forms.TextBox
    Friend WithEvents LayoutPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents cmbCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents firstOptionItem As System.Windows.Forms.RadioButton
    Friend WithEvents secondOptionItem As System.Windows.Forms.RadioButton
    Friend WithEvents CmbCartonQtyVisible As System.Windows.Forms.ComboBox
    Friend WithEvents CmbTotalHTVisible As System.Windows.Forms.ComboBox
    Friend WithEvents CmbDiscountVisible As System.Windows.Forms.ComboBox
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepoCmbAlingmt As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
End Class
