Partial Class frmBarcodeMain
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBarcodeMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MetroToolbar1 = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.btnBack2Item = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFirstItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPreviousItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNextItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLastItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAddNewItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSaveItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDeleteItem = New DevComponents.DotNetBar.ButtonItem()
        Me.STC1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.grpListBox = New System.Windows.Forms.GroupBox()
        Me.listBarcode = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.chkBrowseALL = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.grpFind = New System.Windows.Forms.GroupBox()
        Me.cmbItemSearch = New System.Windows.Forms.ComboBox()
        Me.cmbFilterSearch = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmbFieldSearch = New System.Windows.Forms.ComboBox()
        Me.cmbConditionSearch = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkCaseSensitive = New System.Windows.Forms.CheckBox()
        Me.cmbMatchSearch = New System.Windows.Forms.ComboBox()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.WRV = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.ItemA4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemA5Horse = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemA7Horse = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemA7Elephant = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemLoadData = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemLoadText = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemSaveText = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.HeaderControl = New System.Windows.Forms.TableLayoutPanel()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.BeginA5ComboBox = New System.Windows.Forms.ComboBox()
        Me.BeginA7ComboBox = New System.Windows.Forms.ComboBox()
        Me.BarcodeStyleComboBox = New System.Windows.Forms.ComboBox()
        Me.BarcodeBoxComboBox = New System.Windows.Forms.ComboBox()
        Me.BarcodeShapeComboBox = New System.Windows.Forms.ComboBox()
        Me.BarcodeTypeCombo = New System.Windows.Forms.ComboBox()
        Me.ShowLogoCheckBox = New System.Windows.Forms.CheckBox()
        Me.PreviewButton = New System.Windows.Forms.Button()
        Me.lblAlignment = New System.Windows.Forms.Label()
        Me.cmbAlignment = New System.Windows.Forms.ComboBox()
        Me.chkXAlignment = New System.Windows.Forms.CheckBox()
        Me.chkYAlignment = New System.Windows.Forms.CheckBox()
        Me.lblPosition = New System.Windows.Forms.Label()
        Me.FirstOption = New System.Windows.Forms.CheckBox()
        Me.SecondOption = New System.Windows.Forms.CheckBox()
        Me.ChangeToScanCheck = New System.Windows.Forms.CheckBox()
        Me.cmbCatagoryFilter = New System.Windows.Forms.ComboBox()
        Me.ItemsBindingSource = New System.Windows.Forms.BindingSource()
        Me.ItemsBindingNavigator = New System.Windows.Forms.BindingNavigator(True)
        Me.MetroToolbar1.SuspendLayout()
        CType(Me.STC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.STC1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.grpListBox.SuspendLayout()
        CType(Me.listBarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFind.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MetroToolbar1
        '
        Me.MetroToolbar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.MetroToolbar1.BackColor = System.Drawing.SystemColors.HighlightText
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
        Me.MetroToolbar1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetroToolbar1.ForeColor = System.Drawing.Color.Black
        Me.MetroToolbar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnBack2Item, Me.btnFirstItem, Me.btnPreviousItem, Me.btnNextItem, Me.btnLastItem, Me.btnAddNewItem, Me.btnSaveItem, Me.btnDeleteItem})
        Me.MetroToolbar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemA4, Me.ItemA5Horse, Me.ItemA7Horse, Me.ItemA7Elephant, Me.ItemLoadData, Me.ItemLoadText, Me.ItemSaveText})
        Me.MetroToolbar1.LicenseKey = "PLACEHOLDER-LICENSE-KEY"
        Me.MetroToolbar1.Location = New System.Drawing.Point(0, 30)
        Me.MetroToolbar1.Name = "MetroToolbar1"
        Me.MetroToolbar1.Size = New System.Drawing.Size(1180, 45)
        Me.MetroToolbar1.TabIndex = 112
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX7.Font = New System.Drawing.Font("Segoe UI", 16.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(0, 0)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(1180, 30)
        Me.LabelX7.TabIndex = 115
        Me.LabelX7.Text = "Barcode"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnBack2Item
        '
        Me.btnBack2Item.BeginGroup = True
        Me.btnBack2Item.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBack2Item.Image = CType(resources.GetObject("btnBack2Item.Icon"), System.Drawing.Image)
        Me.btnBack2Item.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnBack2Item.Name = "btnBack2Item"
        Me.btnBack2Item.Text = "Cancel"
        '
        'btnFirstItem
        '
        Me.btnFirstItem.BeginGroup = True
        Me.btnFirstItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFirstItem.Image = CType(resources.GetObject("btnFirstItem.Icon"), System.Drawing.Image)
        Me.btnFirstItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnFirstItem.Name = "btnFirstItem"
        Me.btnFirstItem.Text = "First"
        '
        'btnPreviousItem
        '
        Me.btnPreviousItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreviousItem.Image = CType(resources.GetObject("btnPreviousItem.Icon"), System.Drawing.Image)
        Me.btnPreviousItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPreviousItem.Name = "btnPreviousItem"
        Me.btnPreviousItem.Text = "Previous"
        '
        'btnNextItem
        '
        Me.btnNextItem.BeginGroup = True
        Me.btnNextItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNextItem.Image = CType(resources.GetObject("btnNextItem.Icon"), System.Drawing.Image)
        Me.btnNextItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnNextItem.Name = "btnNextItem"
        Me.btnNextItem.Text = "Next"
        '
        'btnLastItem
        '
        Me.btnLastItem.BeginGroup = True
        Me.btnLastItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLastItem.Image = CType(resources.GetObject("btnLastItem.Icon"), System.Drawing.Image)
        Me.btnLastItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnLastItem.Name = "btnLastItem"
        Me.btnLastItem.Text = "Last"
        '
        'btnAddNewItem
        '
        Me.btnAddNewItem.BeginGroup = True
        Me.btnAddNewItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddNewItem.Image = CType(resources.GetObject("btnAddNewItem.Icon"), System.Drawing.Image)
        Me.btnAddNewItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnAddNewItem.Name = "btnAddNewItem"
        Me.btnAddNewItem.Text = "Add New"
        '
        'btnSaveItem
        '
        Me.btnSaveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSaveItem.Image = CType(resources.GetObject("btnSaveItem.Icon"), System.Drawing.Image)
        Me.btnSaveItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSaveItem.Name = "btnSaveItem"
        Me.btnSaveItem.Text = "Save"
        '
        'btnDeleteItem
        '
        Me.btnDeleteItem.BeginGroup = True
        Me.btnDeleteItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteItem.Image = CType(resources.GetObject("btnDeleteItem.Image"), System.Drawing.Image)
        Me.btnDeleteItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDeleteItem.Name = "btnDeleteItem"
        Me.btnDeleteItem.Text = "Close"
        '
        'ItemA4
        '
        Me.ItemA4.BeginGroup = True
        Me.ItemA4.Name = "ItemA4"
        Me.ItemA4.Text = "A4"
        '
        'ItemA5Horse
        '
        Me.ItemA5Horse.BeginGroup = True
        Me.ItemA5Horse.Name = "ItemA5Horse"
        Me.ItemA5Horse.Text = "A5 Horse"
        '
        'ItemA7Horse
        '
        Me.ItemA7Horse.BeginGroup = True
        Me.ItemA7Horse.Name = "ItemA7Horse"
        Me.ItemA7Horse.Text = "A7 Horse"
        '
        'ItemA7Elephant
        '
        Me.ItemA7Elephant.BeginGroup = True
        Me.ItemA7Elephant.Name = "ItemA7Elephant"
        Me.ItemA7Elephant.Text = "A7 Elephant"
        '
        'ItemLoadData
        '
        Me.ItemLoadData.BeginGroup = True
        Me.ItemLoadData.Name = "ItemLoadData"
        Me.ItemLoadData.Text = "Load Items"
        '
        'ItemLoadText
        '
        Me.ItemLoadText.BeginGroup = True
        Me.ItemLoadText.Name = "ItemLoadText"
        Me.ItemLoadText.Text = "Import"
        '
        'ItemSaveText
        '
        Me.ItemSaveText.BeginGroup = True
        Me.ItemSaveText.Name = "ItemSaveText"
        Me.ItemSaveText.Text = "Export"
        '
        'STC1
        '
        Me.STC1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.STC1.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        '
        '
        '
        Me.STC1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.STC1.ControlBox.MenuBox.Name = ""
        Me.STC1.ControlBox.Name = ""
        Me.STC1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.STC1.ControlBox.MenuBox, Me.STC1.ControlBox.CloseBox})
        Me.STC1.Controls.Add(Me.SuperTabControlPanel1)
        Me.STC1.Controls.Add(Me.SuperTabControlPanel2)
        Me.STC1.ForeColor = System.Drawing.Color.Black
        Me.STC1.Location = New System.Drawing.Point(0, 75)
        Me.STC1.Name = "STC1"
        Me.STC1.ReorderTabsEnabled = True
        Me.STC1.SelectedTabFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular)
        Me.STC1.SelectedTabIndex = 0
        Me.STC1.Size = New System.Drawing.Size(1180, 533)
        Me.STC1.TabFont = New System.Drawing.Font("Arial", 11.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STC1.TabIndex = 122
        Me.STC1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.STC1.TabStyle = DevComponents.DotNetBar.eSuperTabStyle.Office2010BackstageBlue
        Me.STC1.Text = "STC1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.grpListBox)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 30)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(1180, 503)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'grpListBox
        '
        Me.grpListBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpListBox.BackColor = System.Drawing.SystemColors.Control
        Me.grpListBox.Controls.Add(Me.listBarcode)
        Me.grpListBox.Controls.Add(Me.btnSearch)
        Me.grpListBox.Controls.Add(Me.Label22)
        Me.grpListBox.Controls.Add(Me.chkBrowseALL)
        Me.grpListBox.Controls.Add(Me.Label7)
        Me.grpListBox.Controls.Add(Me.txtSearch)
        Me.grpListBox.Controls.Add(Me.grpFind)
        Me.grpListBox.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpListBox.Location = New System.Drawing.Point(3, 3)
        Me.grpListBox.Name = "grpListBox"
        Me.grpListBox.Size = New System.Drawing.Size(1172, 495)
        Me.grpListBox.TabIndex = 156
        Me.grpListBox.TabStop = False
        Me.grpListBox.Text = "Barcode List"
        '
        'listBarcode
        '
        Me.listBarcode.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listBarcode.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.listBarcode.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.listBarcode.ColumnHeadersHeight = 30
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(205, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.listBarcode.DefaultCellStyle = DataGridViewCellStyle2
        Me.listBarcode.EnableHeadersVisualStyles = False
        Me.listBarcode.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.listBarcode.Location = New System.Drawing.Point(256, 51)
        Me.listBarcode.Name = "listBarcode"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.listBarcode.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.listBarcode.RowTemplate.Height = 25
        Me.listBarcode.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.listBarcode.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.listBarcode.Size = New System.Drawing.Size(910, 437)
        Me.listBarcode.TabIndex = 178
        '
        'btnSearch
        '
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(656, 16)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(86, 29)
        Me.btnSearch.TabIndex = 177
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DimGray
        Me.Label22.Location = New System.Drawing.Point(7, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(179, 20)
        Me.Label22.TabIndex = 151
        Me.Label22.Text = "Search By Keyword"
        '
        'chkBrowseALL
        '
        Me.chkBrowseALL.AutoSize = True
        Me.chkBrowseALL.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBrowseALL.Location = New System.Drawing.Point(750, 21)
        Me.chkBrowseALL.Name = "chkBrowseALL"
        Me.chkBrowseALL.Size = New System.Drawing.Size(315, 20)
        Me.chkBrowseALL.TabIndex = 99
        Me.chkBrowseALL.Text = "Display all the record in table after this Form is opened"
        Me.chkBrowseALL.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(192, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 28)
        Me.Label7.TabIndex = 152
        Me.Label7.Text = "Find:"
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(250, 18)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(400, 26)
        Me.txtSearch.TabIndex = 148
        '
        'grpFind
        '
        Me.grpFind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpFind.Controls.Add(Me.cmbItemSearch)
        Me.grpFind.Controls.Add(Me.cmbFilterSearch)
        Me.grpFind.Controls.Add(Me.Label23)
        Me.grpFind.Controls.Add(Me.cmbFieldSearch)
        Me.grpFind.Controls.Add(Me.cmbConditionSearch)
        Me.grpFind.Controls.Add(Me.Label9)
        Me.grpFind.Controls.Add(Me.Label4)
        Me.grpFind.Controls.Add(Me.chkCaseSensitive)
        Me.grpFind.Controls.Add(Me.cmbMatchSearch)
        Me.grpFind.Location = New System.Drawing.Point(6, 51)
        Me.grpFind.Name = "grpFind"
        Me.grpFind.Size = New System.Drawing.Size(244, 437)
        Me.grpFind.TabIndex = 149
        Me.grpFind.TabStop = False
        '
        'cmbItemSearch
        '
        Me.cmbItemSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItemSearch.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbItemSearch.FormattingEnabled = True
        Me.cmbItemSearch.Location = New System.Drawing.Point(3, 94)
        Me.cmbItemSearch.Name = "cmbItemSearch"
        Me.cmbItemSearch.Size = New System.Drawing.Size(234, 28)
        Me.cmbItemSearch.TabIndex = 154
        Me.cmbItemSearch.TabStop = False
        '
        'cmbFilterSearch
        '
        Me.cmbFilterSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilterSearch.FormattingEnabled = True
        Me.cmbFilterSearch.Location = New System.Drawing.Point(3, 128)
        Me.cmbFilterSearch.Name = "cmbFilterSearch"
        Me.cmbFilterSearch.Size = New System.Drawing.Size(234, 26)
        Me.cmbFilterSearch.TabIndex = 153
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(81, 19)
        Me.Label23.TabIndex = 96
        Me.Label23.Text = "In this field:"
        '
        'cmbFieldSearch
        '
        Me.cmbFieldSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFieldSearch.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFieldSearch.FormattingEnabled = True
        Me.cmbFieldSearch.Location = New System.Drawing.Point(3, 38)
        Me.cmbFieldSearch.Name = "cmbFieldSearch"
        Me.cmbFieldSearch.Size = New System.Drawing.Size(233, 28)
        Me.cmbFieldSearch.TabIndex = 97
        '
        'cmbConditionSearch
        '
        Me.cmbConditionSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbConditionSearch.FormattingEnabled = True
        Me.cmbConditionSearch.Location = New System.Drawing.Point(3, 184)
        Me.cmbConditionSearch.Name = "cmbConditionSearch"
        Me.cmbConditionSearch.Size = New System.Drawing.Size(234, 26)
        Me.cmbConditionSearch.TabIndex = 83
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 19)
        Me.Label9.TabIndex = 82
        Me.Label9.Text = "Equal:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 162)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 19)
        Me.Label4.TabIndex = 84
        Me.Label4.Text = "Option:"
        '
        'chkCaseSensitive
        '
        Me.chkCaseSensitive.AutoSize = True
        Me.chkCaseSensitive.Checked = True
        Me.chkCaseSensitive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCaseSensitive.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCaseSensitive.Location = New System.Drawing.Point(3, 218)
        Me.chkCaseSensitive.Name = "chkCaseSensitive"
        Me.chkCaseSensitive.Size = New System.Drawing.Size(102, 26)
        Me.chkCaseSensitive.TabIndex = 85
        Me.chkCaseSensitive.Text = "Exact match"
        Me.chkCaseSensitive.UseVisualStyleBackColor = True
        '
        'cmbMatchSearch
        '
        Me.cmbMatchSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMatchSearch.FormattingEnabled = True
        Me.cmbMatchSearch.Location = New System.Drawing.Point(3, 250)
        Me.cmbMatchSearch.Name = "cmbMatchSearch"
        Me.cmbMatchSearch.Size = New System.Drawing.Size(234, 26)
        Me.cmbMatchSearch.TabIndex = 86
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Blue
        Me.SuperTabItem1.Text = "View"
        Me.SuperTabItem1.TextAlignment = New System.Nullable(Of DevComponents.DotNetBar.eItemAlignment)(DevComponents.DotNetBar.eItemAlignment.Center)
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.WRV)
        Me.SuperTabControlPanel2.Controls.Add(Me.btnPrint)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 30)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(1180, 503)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'WRV
        '
        Me.WRV.BackColor = System.Drawing.SystemColors.Control
        Me.WRV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WRV.Document = New DataDynamics.ActiveReports.Document.Document("Barcode Document")
        Me.WRV.Location = New System.Drawing.Point(1, 1)
        Me.WRV.Name = "WRV"
        Me.WRV.ReportViewer.CurrentPage = 0
        Me.WRV.ReportViewer.DisplayUnits = DataDynamics.ActiveReports.Viewer.DisplayUnits.Metric
        Me.WRV.ReportViewer.MultiplePageCols = 3
        Me.WRV.ReportViewer.MultiplePageRows = 2
        Me.WRV.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
        Me.WRV.Size = New System.Drawing.Size(1178, 501)
        Me.WRV.TabIndex = 110
        Me.WRV.TableOfContents.Enabled = True
        Me.WRV.TableOfContents.Text = "Table of Contents"
        Me.WRV.TableOfContents.Width = 200
        Me.WRV.TabTitleLength = 35
        Me.WRV.Toolbar.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Blue
        Me.SuperTabItem2.Text = "Barcode"
        Me.SuperTabItem2.TextAlignment = New System.Nullable(Of DevComponents.DotNetBar.eItemAlignment)(DevComponents.DotNetBar.eItemAlignment.Center)
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(138, 9)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 27)
        Me.btnClose.TabIndex = 112
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(57, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 27)
        Me.btnSave.TabIndex = 111
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(1178, 30)
        Me.btnPrint.TabIndex = 111
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'HeaderControl
        '
        Me.HeaderControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderControl.ColumnCount = 10
        Me.HeaderControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.HeaderControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.HeaderControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.HeaderControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.HeaderControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.HeaderControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.HeaderControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.HeaderControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.HeaderControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.HeaderControl.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.HeaderControl.Location = New System.Drawing.Point(0, 608)
        Me.HeaderControl.Name = "HeaderControl"
        Me.HeaderControl.RowCount = 2
        Me.HeaderControl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.HeaderControl.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.HeaderControl.Size = New System.Drawing.Size(1180, 70)
        Me.HeaderControl.TabIndex = 123
        Me.HeaderControl.Controls.Add(Me.CaptionLabel, 0, 0)
        Me.HeaderControl.Controls.Add(Me.lblMode, 1, 0)
        Me.HeaderControl.Controls.Add(Me.lblAlignment, 2, 0)
        Me.HeaderControl.Controls.Add(Me.cmbAlignment, 3, 0)
        Me.HeaderControl.Controls.Add(Me.chkXAlignment, 4, 0)
        Me.HeaderControl.Controls.Add(Me.chkYAlignment, 5, 0)
        Me.HeaderControl.Controls.Add(Me.lblPosition, 6, 0)
        Me.HeaderControl.Controls.Add(Me.BeginA5ComboBox, 7, 0)
        Me.HeaderControl.Controls.Add(Me.BeginA7ComboBox, 8, 0)
        Me.HeaderControl.Controls.Add(Me.PreviewButton, 9, 0)
        Me.HeaderControl.Controls.Add(Me.BarcodeStyleComboBox, 0, 1)
        Me.HeaderControl.Controls.Add(Me.BarcodeBoxComboBox, 1, 1)
        Me.HeaderControl.Controls.Add(Me.BarcodeShapeComboBox, 2, 1)
        Me.HeaderControl.Controls.Add(Me.ShowLogoCheckBox, 3, 1)
        Me.HeaderControl.Controls.Add(Me.FirstOption, 4, 1)
        Me.HeaderControl.Controls.Add(Me.SecondOption, 5, 1)
        Me.HeaderControl.Controls.Add(Me.ChangeToScanCheck, 6, 1)
        Me.HeaderControl.Controls.Add(Me.cmbCatagoryFilter, 7, 1)
        Me.HeaderControl.Controls.Add(Me.ItemsBindingNavigator, 8, 1)
        Me.HeaderControl.Controls.Add(Me.BarcodeTypeCombo, 9, 1)
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Text = "Barcode"
        Me.CaptionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMode
        '
        Me.lblMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Text = "Mode"
        Me.lblMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAlignment
        '
        Me.lblAlignment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlignment.Name = "lblAlignment"
        Me.lblAlignment.Text = "Alignment"
        Me.lblAlignment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbAlignment
        '
        Me.cmbAlignment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlignment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlignment.Name = "cmbAlignment"
        '
        'chkXAlignment
        '
        Me.chkXAlignment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkXAlignment.Name = "chkXAlignment"
        Me.chkXAlignment.Text = "X"
        '
        'chkYAlignment
        '
        Me.chkYAlignment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkYAlignment.Name = "chkYAlignment"
        Me.chkYAlignment.Text = "Y"
        '
        'lblPosition
        '
        Me.lblPosition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Text = "Start"
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BeginA5ComboBox
        '
        Me.BeginA5ComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeginA5ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BeginA5ComboBox.Name = "BeginA5ComboBox"
        '
        'BeginA7ComboBox
        '
        Me.BeginA7ComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BeginA7ComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BeginA7ComboBox.Name = "BeginA7ComboBox"
        '
        'PreviewButton
        '
        Me.PreviewButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Text = "Preview"
        Me.PreviewButton.UseVisualStyleBackColor = True
        '
        'BarcodeStyleComboBox
        '
        Me.BarcodeStyleComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BarcodeStyleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BarcodeStyleComboBox.Name = "BarcodeStyleComboBox"
        '
        'BarcodeBoxComboBox
        '
        Me.BarcodeBoxComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BarcodeBoxComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BarcodeBoxComboBox.Name = "BarcodeBoxComboBox"
        '
        'BarcodeTypeCombo
        '
        Me.BarcodeTypeCombo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BarcodeTypeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BarcodeTypeCombo.Name = "BarcodeTypeCombo"
        '
        'BarcodeShapeComboBox
        '
        Me.BarcodeShapeComboBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BarcodeShapeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.BarcodeShapeComboBox.Name = "BarcodeShapeComboBox"
        '
        'ShowLogoCheckBox
        '
        Me.ShowLogoCheckBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ShowLogoCheckBox.Name = "ShowLogoCheckBox"
        Me.ShowLogoCheckBox.Text = "Show logo"
        '
        'FirstOption
        '
        Me.FirstOption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FirstOption.Name = "FirstOption"
        Me.FirstOption.Text = "Option 1"
        '
        'SecondOption
        '
        Me.SecondOption.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SecondOption.Name = "SecondOption"
        Me.SecondOption.Text = "Option 2"
        '
        'ChangeToScanCheck
        '
        Me.ChangeToScanCheck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChangeToScanCheck.Name = "ChangeToScanCheck"
        Me.ChangeToScanCheck.Text = "Scan"
        '
        'cmbCatagoryFilter
        '
        Me.cmbCatagoryFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCatagoryFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCatagoryFilter.Name = "cmbCatagoryFilter"
        '
        'ItemsBindingNavigator
        '
        Me.ItemsBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.ItemsBindingNavigator.Name = "ItemsBindingNavigator"
        '
        'frmBarcodeMain
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1180, 678)
        Me.Controls.Add(Me.HeaderControl)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.STC1)
        Me.Controls.Add(Me.MetroToolbar1)
        Me.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmBarcodeMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barcode"
        '
        'The label code reads the shape combo under this name
        '
        Me.BarcodeShapeCombo = Me.BarcodeShapeComboBox
        Me.MetroToolbar1.ResumeLayout(False)
        CType(Me.STC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.STC1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.grpListBox.ResumeLayout(False)
        Me.grpListBox.PerformLayout()
        CType(Me.listBarcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFind.ResumeLayout(False)
        Me.grpFind.PerformLayout()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MetroToolbar1 As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnBack2Item As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFirstItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPreviousItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNextItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLastItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddNewItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSaveItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDeleteItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents STC1 As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents grpListBox As System.Windows.Forms.GroupBox
    Friend WithEvents listBarcode As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents chkBrowseALL As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents grpFind As System.Windows.Forms.GroupBox
    Friend WithEvents cmbItemSearch As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFilterSearch As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbFieldSearch As System.Windows.Forms.ComboBox
    Friend WithEvents cmbConditionSearch As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkCaseSensitive As System.Windows.Forms.CheckBox
    Friend WithEvents cmbMatchSearch As System.Windows.Forms.ComboBox
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents WRV As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents HeaderControl As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents lblAlignment As System.Windows.Forms.Label
    Friend WithEvents cmbAlignment As System.Windows.Forms.ComboBox
    Friend WithEvents chkXAlignment As System.Windows.Forms.CheckBox
    Friend WithEvents chkYAlignment As System.Windows.Forms.CheckBox
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents FirstOption As System.Windows.Forms.CheckBox
    Friend WithEvents SecondOption As System.Windows.Forms.CheckBox
    Friend WithEvents ChangeToScanCheck As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCatagoryFilter As System.Windows.Forms.ComboBox
    Friend WithEvents ItemsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ItemsBindingNavigator As System.Windows.Forms.BindingNavigator
End Class
