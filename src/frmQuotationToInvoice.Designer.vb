Partial Class frmQuotationToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents radialMenu As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents lblPrdtType As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNext As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrevious As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLast As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFirst As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BtnEmail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnView As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDuplicate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnApply As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnUpdate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents groupMaterielInfo As System.Windows.Forms.GroupBox
    Friend WithEvents grpOrderInfo As System.Windows.Forms.GroupBox
    Friend WithEvents btnFilePath As System.Windows.Forms.Button
    Friend WithEvents dtpOrderDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOrderDate As System.Windows.Forms.Label
    Friend WithEvents dtpDueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDueDate As System.Windows.Forms.Label
    Friend WithEvents gridMaterielInfo As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents lblFileList As System.Windows.Forms.Label
    Friend WithEvents lblFilePath As System.Windows.Forms.Label
    Friend WithEvents txtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents txtQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnConvert As System.Windows.Forms.Button
    Friend WithEvents chkAircraftOrder As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.radialMenu = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.lblPrdtType = New DevComponents.DotNetBar.LabelX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAddNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnClose = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNext = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrevious = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLast = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFirst = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnEmail = New DevComponents.DotNetBar.ButtonItem()
        Me.btnView = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDuplicate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnApply = New DevComponents.DotNetBar.ButtonItem()
        Me.btnUpdate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.groupMaterielInfo = New System.Windows.Forms.GroupBox()
        Me.grpOrderInfo = New System.Windows.Forms.GroupBox()
        Me.btnFilePath = New System.Windows.Forms.Button()
        Me.dtpOrderDate = New System.Windows.Forms.DateTimePicker()
        Me.lblOrderDate = New System.Windows.Forms.Label()
        Me.dtpDueDate = New System.Windows.Forms.DateTimePicker()
        Me.lblDueDate = New System.Windows.Forms.Label()
        Me.gridMaterielInfo = New DevExpress.XtraGrid.GridControl()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.lblFileList = New System.Windows.Forms.Label()
        Me.lblFilePath = New System.Windows.Forms.Label()
        Me.txtFilePath = New System.Windows.Forms.TextBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.txtQuantity = New DevExpress.XtraEditors.TextEdit()
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.chkAircraftOrder = New System.Windows.Forms.CheckBox()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.radialMenu.SuspendLayout()
        Me.groupMaterielInfo.SuspendLayout()
        Me.grpOrderInfo.SuspendLayout()
        CType(Me.gridMaterielInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'radialMenu
        '
        Me.radialMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(73, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.radialMenu.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.radialMenu.ContainerControlProcessDialogKey = True
        Me.radialMenu.Controls.Add(Me.lblPrdtType)
        Me.radialMenu.Cursor = System.Windows.Forms.Cursors.Default
        Me.radialMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.radialMenu.DragDropSupport = True
        Me.radialMenu.Expanded = True
        Me.radialMenu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radialMenu.ForeColor = System.Drawing.Color.Black
        Me.radialMenu.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSave, Me.btnDelete, Me.btnAddNew, Me.btnClose, Me.btnNext, Me.btnPrevious, Me.btnLast, Me.btnFirst, Me.btnView, Me.btnDuplicate, Me.btnAdd})
        Me.radialMenu.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.radialMenu.Location = New System.Drawing.Point(286, 0)
        Me.radialMenu.Name = "radialMenu"
        Me.radialMenu.Size = New System.Drawing.Size(347, 45)
        Me.radialMenu.TabIndex = 2
        '
        'lblPrdtType
        '
        Me.lblPrdtType.BackColor = System.Drawing.Color.FromArgb(CType(CType(174, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.lblPrdtType.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPrdtType.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblPrdtType.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrdtType.ForeColor = System.Drawing.Color.Black
        Me.lblPrdtType.Location = New System.Drawing.Point(-3, 0)
        Me.lblPrdtType.Name = "lblPrdtType"
        Me.lblPrdtType.Size = New System.Drawing.Size(917, 30)
        Me.lblPrdtType.TabIndex = 5
        Me.lblPrdtType.Text = "Quotation To Sales Order"
        Me.lblPrdtType.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "Save"
        Me.btnSave.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.Visible = False
        '
        'btnAddNew
        '
        Me.btnAddNew.BeginGroup = True
        Me.btnAddNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddNew.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Text = "Add New"
        Me.btnAddNew.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "Close"
        Me.btnClose.Visible = False
        '
        'btnNext
        '
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Text = "Next"
        Me.btnNext.Visible = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BeginGroup = True
        Me.btnPrevious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrevious.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Text = "Previous"
        Me.btnPrevious.Visible = False
        '
        'btnLast
        '
        Me.btnLast.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLast.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Text = "Last"
        '
        'btnFirst
        '
        Me.btnFirst.BeginGroup = True
        Me.btnFirst.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnFirst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFirst.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPrint, Me.BtnEmail})
        Me.btnFirst.SubItemsExpandWidth = 14
        Me.btnFirst.Text = "First"
        '
        'btnPrint
        '
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Text = "Print"
        '
        'BtnEmail
        '
        Me.BtnEmail.Name = "BtnEmail"
        Me.BtnEmail.Text = "Email"
        '
        'btnView
        '
        Me.btnView.BeginGroup = True
        Me.btnView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnView.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnView.Name = "btnView"
        Me.btnView.SubItemsExpandWidth = 14
        Me.btnView.Text = "View"
        Me.btnView.Visible = False
        '
        'btnDuplicate
        '
        Me.btnDuplicate.BeginGroup = True
        Me.btnDuplicate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDuplicate.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnApply, Me.btnUpdate})
        Me.btnDuplicate.SubItemsExpandWidth = 14
        Me.btnDuplicate.Text = "Duplicate"
        Me.btnDuplicate.Visible = False
        '
        'btnApply
        '
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApply.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Text = "Apply"
        '
        'btnUpdate
        '
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Text = "Update"
        '
        'btnAdd
        '
        Me.btnAdd.BeginGroup = True
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "Add"
        '
        'groupMaterielInfo
        '
        Me.groupMaterielInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.groupMaterielInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.groupMaterielInfo.Controls.Add(Me.grpOrderInfo)
        Me.groupMaterielInfo.Controls.Add(Me.gridMaterielInfo)
        Me.groupMaterielInfo.Controls.Add(Me.btnBrowse)
        Me.groupMaterielInfo.Controls.Add(Me.lblFileList)
        Me.groupMaterielInfo.Controls.Add(Me.lblFilePath)
        Me.groupMaterielInfo.Controls.Add(Me.txtFilePath)
        Me.groupMaterielInfo.Controls.Add(Me.txtSearch)
        Me.groupMaterielInfo.Controls.Add(Me.txtQuantity)
        Me.groupMaterielInfo.Controls.Add(Me.btnConvert)
        Me.groupMaterielInfo.Controls.Add(Me.chkAircraftOrder)
        Me.groupMaterielInfo.Controls.Add(Me.lblRecordCount)
        Me.groupMaterielInfo.Controls.Add(Me.LabelX1)
        Me.groupMaterielInfo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupMaterielInfo.ForeColor = System.Drawing.Color.Black
        Me.groupMaterielInfo.Location = New System.Drawing.Point(2, 246)
        Me.groupMaterielInfo.Name = "groupMaterielInfo"
        Me.groupMaterielInfo.Size = New System.Drawing.Size(908, 335)
        Me.groupMaterielInfo.TabIndex = 58
        Me.groupMaterielInfo.TabStop = False
        Me.groupMaterielInfo.Text = "Item Information"
        '
        'grpOrderInfo
        '
        Me.grpOrderInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpOrderInfo.Controls.Add(Me.btnFilePath)
        Me.grpOrderInfo.Controls.Add(Me.dtpOrderDate)
        Me.grpOrderInfo.Controls.Add(Me.lblOrderDate)
        Me.grpOrderInfo.Controls.Add(Me.dtpDueDate)
        Me.grpOrderInfo.Controls.Add(Me.lblDueDate)
        Me.grpOrderInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOrderInfo.Location = New System.Drawing.Point(2, 272)
        Me.grpOrderInfo.Name = "grpOrderInfo"
        Me.grpOrderInfo.Size = New System.Drawing.Size(904, 61)
        Me.grpOrderInfo.TabIndex = 60
        Me.grpOrderInfo.TabStop = False
        Me.grpOrderInfo.Text = "Invoice Information"
        '
        'btnFilePath
        '
        Me.btnFilePath.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFilePath.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFilePath.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnFilePath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilePath.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilePath.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFilePath.Location = New System.Drawing.Point(700, 25)
        Me.btnFilePath.Name = "btnFilePath"
        Me.btnFilePath.Size = New System.Drawing.Size(190, 31)
        Me.btnFilePath.TabIndex = 66
        Me.btnFilePath.Text = "File Path:"
        Me.btnFilePath.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFilePath.UseVisualStyleBackColor = True
        '
        'dtpOrderDate
        '
        Me.dtpOrderDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpOrderDate.Location = New System.Drawing.Point(12, 29)
        Me.dtpOrderDate.Name = "dtpOrderDate"
        Me.dtpOrderDate.Size = New System.Drawing.Size(191, 27)
        Me.dtpOrderDate.TabIndex = 62
        '
        'lblOrderDate
        '
        Me.lblOrderDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblOrderDate.AutoSize = True
        Me.lblOrderDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderDate.ForeColor = System.Drawing.Color.Black
        Me.lblOrderDate.Location = New System.Drawing.Point(11, 10)
        Me.lblOrderDate.Name = "lblOrderDate"
        Me.lblOrderDate.Size = New System.Drawing.Size(94, 17)
        Me.lblOrderDate.TabIndex = 63
        Me.lblOrderDate.Text = "Invoice Date:"
        '
        'dtpDueDate
        '
        Me.dtpDueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtpDueDate.Location = New System.Drawing.Point(256, 29)
        Me.dtpDueDate.Name = "dtpDueDate"
        Me.dtpDueDate.Size = New System.Drawing.Size(194, 27)
        Me.dtpDueDate.TabIndex = 64
        '
        'lblDueDate
        '
        Me.lblDueDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDueDate.AutoSize = True
        Me.lblDueDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDueDate.ForeColor = System.Drawing.Color.Black
        Me.lblDueDate.Location = New System.Drawing.Point(255, 10)
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Size = New System.Drawing.Size(82, 17)
        Me.lblDueDate.TabIndex = 65
        Me.lblDueDate.Text = "Due Date:"
        '
        'gridMaterielInfo
        '
        Me.gridMaterielInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridMaterielInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gridMaterielInfo.EmbeddedNavigator.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.gridMaterielInfo.EmbeddedNavigator.Appearance.ForeColor = System.Drawing.Color.Black
        Me.gridMaterielInfo.EmbeddedNavigator.Appearance.Options.UseBackColor = True
        Me.gridMaterielInfo.EmbeddedNavigator.Appearance.Options.UseForeColor = True
        Me.gridMaterielInfo.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.gridMaterielInfo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode1.RelationName = "Level1"
        Me.gridMaterielInfo.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gridMaterielInfo.Location = New System.Drawing.Point(8, 6)
        Me.gridMaterielInfo.MainView = Me.GridView9
        Me.gridMaterielInfo.Name = "gridMaterielInfo"
        Me.gridMaterielInfo.Size = New System.Drawing.Size(898, 260)
        Me.gridMaterielInfo.TabIndex = 14
        Me.gridMaterielInfo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView9})
        '
        'GridView9
        '
        Me.GridView9.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView9.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView9.Appearance.GroupFooter.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GridView9.Appearance.GroupFooter.Options.UseFont = True
        Me.GridView9.Appearance.GroupRow.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView9.Appearance.GroupRow.Options.UseFont = True
        Me.GridView9.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView9.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView9.Appearance.Row.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView9.Appearance.Row.Options.UseFont = True
        Me.GridView9.ColumnPanelRowHeight = 30
        Me.GridView9.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView9.GridControl = Me.gridMaterielInfo
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView9.OptionsBehavior.Editable = False
        Me.GridView9.OptionsSelection.MultiSelect = True
        Me.GridView9.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView9.OptionsView.EnableAppearanceOddRow = True
        Me.GridView9.OptionsView.ShowFooter = True
        Me.GridView9.OptionsView.ShowGroupPanel = False
        Me.GridView9.RowHeight = 25
        '
        'btnBrowse
        '
        Me.btnBrowse.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btnBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowse.ForeColor = System.Drawing.Color.Black
        Me.btnBrowse.Location = New System.Drawing.Point(820, 28)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(68, 28)
        Me.btnBrowse.TabIndex = 10
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'lblFileList
        '
        Me.lblFileList.AutoSize = True
        Me.lblFileList.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lblFileList.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileList.ForeColor = System.Drawing.Color.Black
        Me.lblFileList.Location = New System.Drawing.Point(705, 10)
        Me.lblFileList.Name = "lblFileList"
        Me.lblFileList.Size = New System.Drawing.Size(80, 17)
        Me.lblFileList.TabIndex = 6
        Me.lblFileList.Text = "File Name:"
        '
        'lblFilePath
        '
        Me.lblFilePath.AutoSize = True
        Me.lblFilePath.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lblFilePath.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilePath.ForeColor = System.Drawing.Color.Black
        Me.lblFilePath.Location = New System.Drawing.Point(457, 10)
        Me.lblFilePath.Name = "lblFilePath"
        Me.lblFilePath.Size = New System.Drawing.Size(76, 17)
        Me.lblFilePath.TabIndex = 1
        Me.lblFilePath.Text = "File Path:"
        '
        'txtFilePath
        '
        Me.txtFilePath.BackColor = System.Drawing.Color.White
        Me.txtFilePath.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilePath.ForeColor = System.Drawing.Color.Black
        Me.txtFilePath.Location = New System.Drawing.Point(457, 29)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(357, 27)
        Me.txtFilePath.TabIndex = 4
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(457, 60)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(200, 27)
        Me.txtSearch.TabIndex = 5
        '
        'txtQuantity
        '
        Me.txtQuantity.Location = New System.Drawing.Point(663, 60)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(151, 27)
        Me.txtQuantity.TabIndex = 6
        '
        'btnConvert
        '
        Me.btnConvert.Location = New System.Drawing.Point(457, 93)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(110, 30)
        Me.btnConvert.TabIndex = 7
        Me.btnConvert.Text = "btnConvert"
        '
        'chkAircraftOrder
        '
        Me.chkAircraftOrder.AutoSize = True
        Me.chkAircraftOrder.Location = New System.Drawing.Point(573, 97)
        Me.chkAircraftOrder.Name = "chkAircraftOrder"
        Me.chkAircraftOrder.TabIndex = 8
        Me.chkAircraftOrder.Text = "chkAircraftOrder"
        '
        'lblRecordCount
        '
        Me.lblRecordCount.AutoSize = True
        Me.lblRecordCount.Location = New System.Drawing.Point(457, 129)
        Me.lblRecordCount.Name = "lblRecordCount"
        Me.lblRecordCount.TabIndex = 9
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(457, 150)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(357, 25)
        Me.LabelX1.TabIndex = 10
        '
        'frmQuotationToInvoice
        '
        Me.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseFont = True
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(913, 611)
        Me.Controls.Add(Me.groupMaterielInfo)
        Me.Controls.Add(Me.radialMenu)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 511)
        Me.Name = "frmQuotationToInvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Quotation to Sales Order"
        Me.radialMenu.ResumeLayout(False)
        Me.groupMaterielInfo.ResumeLayout(False)
        Me.groupMaterielInfo.PerformLayout()
        Me.grpOrderInfo.ResumeLayout(False)
        Me.grpOrderInfo.PerformLayout()
        CType(Me.gridMaterielInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
