Partial Class frmStockMain
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStockMain))
        Dim MetroConsolidateLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.metroToolbar1 = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.labelX1 = New DevComponents.DotNetBar.LabelX()
        Me.bni_First = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_Back = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_Next = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_Last = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_add = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_Edit = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_Delete = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_Refresh = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_Print = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_printer = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_Export = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_Transfer = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_Filter = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_RecInForEvidence = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_RecOutForEvidence = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_InvTrans = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_ExcecuteStock = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_StockController = New DevComponents.DotNetBar.ButtonItem()
        Me.bni_NewStockControllerTransaction = New DevComponents.DotNetBar.ButtonItem()
        Me.panel_criteria = New System.Windows.Forms.GroupBox()
        Me.panel_data = New System.Windows.Forms.GroupBox()
        Me.btn_refresh = New System.Windows.Forms.Button()
        Me.dtp_end = New System.Windows.Forms.DateTimePicker()
        Me.labelX3 = New System.Windows.Forms.Label()
        Me.dtp_start = New System.Windows.Forms.DateTimePicker()
        Me.lbl_start = New System.Windows.Forms.Label()
        Me.gc_main = New DevExpress.XtraGrid.GridControl()
        Me.gv_main = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btn_ToolsPanel = New System.Windows.Forms.Button()
        Me.labelX2 = New System.Windows.Forms.Label()
        Me.lbl_other_criteria = New System.Windows.Forms.Label()
        Me.txt_search = New System.Windows.Forms.TextBox()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.chkNonSaleItems = New System.Windows.Forms.CheckBox()
        Me.metroToolbar1.SuspendLayout()
        Me.panel_criteria.SuspendLayout()
        Me.panel_data.SuspendLayout()
        CType(Me.gc_main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'metroToolbar1
        '
        Me.metroToolbar1.BackColor = System.Drawing.Color.Transparent
        Me.metroToolbar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.metroToolbar1.ContainerControlProcessDialogKey = True
        Me.metroToolbar1.Controls.Add(Me.labelX1)
        Me.metroToolbar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.metroToolbar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.metroToolbar1.DragDropSupport = True
        Me.metroToolbar1.Expanded = True
        Me.metroToolbar1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.metroToolbar1.ForeColor = System.Drawing.Color.Black
        Me.metroToolbar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bni_First, Me.bni_Back, Me.bni_Next, Me.bni_Last, Me.bni_add, Me.bni_Edit, Me.bni_Delete, Me.bni_Transfer, Me.bni_Filter, Me.bni_InvTrans, Me.bni_NewStockControllerTransaction})
        Me.metroToolbar1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.metroToolbar1.Location = New System.Drawing.Point(0, 24)
        Me.metroToolbar1.Name = "metroToolbar1"
        Me.metroToolbar1.Size = New System.Drawing.Size(1256, 71)
        Me.metroToolbar1.TabIndex = 2
        '
        'labelX1
        '
        Me.labelX1.BackColor = System.Drawing.Color.Transparent
        Me.labelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.labelX1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.labelX1.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.labelX1.Location = New System.Drawing.Point(0, 68)
        Me.labelX1.Name = "labelX1"
        Me.labelX1.Size = New System.Drawing.Size(1256, 27)
        Me.labelX1.TabIndex = 4
        Me.labelX1.Text = "Stock Inventory"
        Me.labelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'bni_First
        '
        Me.bni_First.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_First.Image = CType(resources.GetObject("bni_First.Image"), System.Drawing.Image)
        Me.bni_First.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_First.Name = "bni_First"
        Me.bni_First.Text = "First"
        Me.bni_First.Visible = False
        '
        'bni_Back
        '
        Me.bni_Back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_Back.Image = CType(resources.GetObject("bni_Back.Image"), System.Drawing.Image)
        Me.bni_Back.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_Back.Name = "bni_Back"
        Me.bni_Back.Text = "Back"
        Me.bni_Back.Visible = False
        '
        'bni_Next
        '
        Me.bni_Next.BeginGroup = True
        Me.bni_Next.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_Next.Image = CType(resources.GetObject("bni_Next.Image"), System.Drawing.Image)
        Me.bni_Next.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_Next.Name = "bni_Next"
        Me.bni_Next.Text = "Next"
        '
        'bni_Last
        '
        Me.bni_Last.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_Last.Image = CType(resources.GetObject("bni_Last.Image"), System.Drawing.Image)
        Me.bni_Last.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_Last.Name = "bni_Last"
        Me.bni_Last.Text = "Last"
        '
        'bni_add
        '
        Me.bni_add.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_add.Image = CType(resources.GetObject("bni_add.Image"), System.Drawing.Image)
        Me.bni_add.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_add.Name = "bni_add"
        Me.bni_add.Text = "ADD"
        '
        'bni_Edit
        '
        Me.bni_Edit.BeginGroup = True
        Me.bni_Edit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_Edit.Image = CType(resources.GetObject("bni_Edit.Image"), System.Drawing.Image)
        Me.bni_Edit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_Edit.Name = "bni_Edit"
        Me.bni_Edit.Text = "Edit"
        Me.bni_Edit.Visible = False
        '
        'bni_Delete
        '
        Me.bni_Delete.AutoExpandOnClick = True
        Me.bni_Delete.BeginGroup = True
        Me.bni_Delete.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.bni_Delete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_Delete.Image = CType(resources.GetObject("bni_Delete.Image"), System.Drawing.Image)
        Me.bni_Delete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_Delete.Name = "bni_Delete"
        Me.bni_Delete.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bni_Refresh, Me.bni_Print, Me.bni_printer, Me.bni_Export})
        Me.bni_Delete.SubItemsExpandWidth = 14
        Me.bni_Delete.Text = "Delete"
        '
        'bni_Refresh
        '
        Me.bni_Refresh.Image = CType(resources.GetObject("bni_Refresh.Image"), System.Drawing.Image)
        Me.bni_Refresh.Name = "bni_Refresh"
        Me.bni_Refresh.Text = "Refresh"
        '
        'bni_Print
        '
        Me.bni_Print.Image = CType(resources.GetObject("bni_Print.Image"), System.Drawing.Image)
        Me.bni_Print.Name = "bni_Print"
        Me.bni_Print.Text = "Print"
        '
        'bni_printer
        '
        Me.bni_printer.Image = CType(resources.GetObject("bni_printer.Image"), System.Drawing.Image)
        Me.bni_printer.Name = "bni_printer"
        Me.bni_printer.Text = "Print"
        '
        'bni_Export
        '
        Me.bni_Export.Image = CType(resources.GetObject("bni_Export.Image"), System.Drawing.Image)
        Me.bni_Export.Name = "bni_Export"
        Me.bni_Export.Text = "Export"
        '
        'bni_Transfer
        '
        Me.bni_Transfer.BeginGroup = True
        Me.bni_Transfer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_Transfer.Image = CType(resources.GetObject("bni_Transfer.Image"), System.Drawing.Image)
        Me.bni_Transfer.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_Transfer.Name = "bni_Transfer"
        Me.bni_Transfer.SubItemsExpandWidth = 14
        Me.bni_Transfer.Text = "Transfer"
        Me.bni_Transfer.Visible = False
        '
        'bni_Filter
        '
        Me.bni_Filter.BeginGroup = True
        Me.bni_Filter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_Filter.Image = CType(resources.GetObject("bni_Filter.Image"), System.Drawing.Image)
        Me.bni_Filter.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_Filter.Name = "bni_Filter"
        Me.bni_Filter.PersonalizedMenus = DevComponents.DotNetBar.ePersonalizedMenus.Both
        Me.bni_Filter.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bni_RecInForEvidence, Me.bni_RecOutForEvidence})
        Me.bni_Filter.SubItemsExpandWidth = 14
        Me.bni_Filter.Text = "Filter"
        '
        'bni_RecInForEvidence
        '
        Me.bni_RecInForEvidence.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_RecInForEvidence.Image = CType(resources.GetObject("bni_RecInForEvidence.Image"), System.Drawing.Image)
        Me.bni_RecInForEvidence.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_RecInForEvidence.Name = "bni_RecInForEvidence"
        Me.bni_RecInForEvidence.Text = "Transfer"
        '
        'bni_RecOutForEvidence
        '
        Me.bni_RecOutForEvidence.Enabled = False
        Me.bni_RecOutForEvidence.Image = CType(resources.GetObject("bni_RecOutForEvidence.Image"), System.Drawing.Image)
        Me.bni_RecOutForEvidence.Name = "bni_RecOutForEvidence"
        Me.bni_RecOutForEvidence.Text = "Receipt Out"
        '
        'bni_InvTrans
        '
        Me.bni_InvTrans.BeginGroup = True
        Me.bni_InvTrans.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_InvTrans.Image = CType(resources.GetObject("bni_InvTrans.Image"), System.Drawing.Image)
        Me.bni_InvTrans.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_InvTrans.Name = "bni_InvTrans"
        Me.bni_InvTrans.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bni_ExcecuteStock, Me.bni_StockController})
        Me.bni_InvTrans.SubItemsExpandWidth = 14
        Me.bni_InvTrans.Text = "Inventory Transfer"
        Me.bni_InvTrans.Visible = False
        '
        'bni_ExcecuteStock
        '
        Me.bni_ExcecuteStock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_ExcecuteStock.Image = CType(resources.GetObject("bni_ExcecuteStock.Image"), System.Drawing.Image)
        Me.bni_ExcecuteStock.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_ExcecuteStock.Name = "bni_ExcecuteStock"
        Me.bni_ExcecuteStock.Text = "Execute" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Stock"
        '
        'bni_StockController
        '
        Me.bni_StockController.Image = CType(resources.GetObject("bni_StockController.Image"), System.Drawing.Image)
        Me.bni_StockController.Name = "bni_StockController"
        Me.bni_StockController.Text = "Stock Controller"
        '
        'bni_NewStockControllerTransaction
        '
        Me.bni_NewStockControllerTransaction.BeginGroup = True
        Me.bni_NewStockControllerTransaction.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bni_NewStockControllerTransaction.Image = CType(resources.GetObject("bni_NewStockControllerTransaction.Image"), System.Drawing.Image)
        Me.bni_NewStockControllerTransaction.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bni_NewStockControllerTransaction.Name = "bni_NewStockControllerTransaction"
        Me.bni_NewStockControllerTransaction.Text = "Update All Stock"
        '
        'panel_criteria
        '
        Me.panel_criteria.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_criteria.Controls.Add(Me.panel_data)
        Me.panel_criteria.Controls.Add(Me.gc_main)
        Me.panel_criteria.Controls.Add(Me.btn_ToolsPanel)
        Me.panel_criteria.Controls.Add(Me.labelX2)
        Me.panel_criteria.Controls.Add(Me.lbl_other_criteria)
        Me.panel_criteria.Controls.Add(Me.txt_search)
        Me.panel_criteria.Controls.Add(Me.lblRecordCount)
        Me.panel_criteria.Controls.Add(Me.chkNonSaleItems)
        Me.panel_criteria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel_criteria.Location = New System.Drawing.Point(0, 0)
        Me.panel_criteria.Name = "panel_criteria"
        Me.panel_criteria.Size = New System.Drawing.Size(1256, 640)
        Me.panel_criteria.TabIndex = 5
        Me.panel_criteria.TabStop = False
        Me.panel_criteria.Text = ""
        '
        'panel_data
        '
        Me.panel_data.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_data.Controls.Add(Me.btn_refresh)
        Me.panel_data.Controls.Add(Me.dtp_end)
        Me.panel_data.Controls.Add(Me.labelX3)
        Me.panel_data.Controls.Add(Me.dtp_start)
        Me.panel_data.Controls.Add(Me.lbl_start)
        Me.panel_data.Location = New System.Drawing.Point(0, 0)
        Me.panel_data.Name = "panel_data"
        Me.panel_data.Size = New System.Drawing.Size(1256, 640)
        Me.panel_data.TabIndex = 0
        Me.panel_data.TabStop = False
        Me.panel_data.Text = ""
        Me.panel_data.Visible = False
        '
        'btn_refresh
        '
        Me.btn_refresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_refresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_refresh.FlatAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.btn_refresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_refresh.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.btn_refresh.Image = CType(resources.GetObject("btn_refresh.Image"), System.Drawing.Image)
        Me.btn_refresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_refresh.Location = New System.Drawing.Point(740, 64)
        Me.btn_refresh.Name = "btn_refresh"
        Me.btn_refresh.Size = New System.Drawing.Size(94, 22)
        Me.btn_refresh.TabIndex = 11
        Me.btn_refresh.Text = "Refresh"
        Me.btn_refresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_refresh.UseVisualStyleBackColor = True
        '
        'dtp_end
        '
        Me.dtp_end.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtp_end.Location = New System.Drawing.Point(586, 19)
        Me.dtp_end.Name = "dtp_end"
        Me.dtp_end.Size = New System.Drawing.Size(102, 22)
        Me.dtp_end.TabIndex = 10
        '
        'labelX3
        '
        Me.labelX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labelX3.AutoSize = True
        Me.labelX3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.labelX3.ForeColor = System.Drawing.Color.Black
        Me.labelX3.Location = New System.Drawing.Point(513, 22)
        Me.labelX3.Name = "labelX3"
        Me.labelX3.Size = New System.Drawing.Size(67, 19)
        Me.labelX3.TabIndex = 9
        Me.labelX3.Text = "End Date"
        '
        'dtp_start
        '
        Me.dtp_start.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtp_start.Location = New System.Drawing.Point(708, 19)
        Me.dtp_start.Name = "dtp_start"
        Me.dtp_start.Size = New System.Drawing.Size(126, 22)
        Me.dtp_start.TabIndex = 8
        '
        'lbl_start
        '
        Me.lbl_start.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_start.AutoSize = True
        Me.lbl_start.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lbl_start.ForeColor = System.Drawing.Color.Black
        Me.lbl_start.Location = New System.Drawing.Point(618, 0)
        Me.lbl_start.Name = "lbl_start"
        Me.lbl_start.Size = New System.Drawing.Size(67, 19)
        Me.lbl_start.TabIndex = 7
        Me.lbl_start.Text = "Start Date"
        '
        'gc_main
        '
        Me.gc_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gc_main.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.gc_main.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.gc_main.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        MetroConsolidateLevelNode1.RelationName = ""
        Me.gc_main.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {MetroConsolidateLevelNode1})
        Me.gc_main.Location = New System.Drawing.Point(0, 48)
        Me.gc_main.MainView = Me.gv_main
        Me.gc_main.Name = "gc_main"
        Me.gc_main.Size = New System.Drawing.Size(1240, 500)
        Me.gc_main.TabIndex = 6
        Me.gc_main.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv_main})
        '
        'gv_main
        '
        Me.gv_main.Appearance.FooterPanel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.gv_main.Appearance.FooterPanel.Options.UseFont = True
        Me.gv_main.Appearance.GroupRow.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.gv_main.Appearance.GroupRow.Options.UseFont = True
        Me.gv_main.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.gv_main.Appearance.HeaderPanel.Options.UseFont = True
        Me.gv_main.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.gv_main.Appearance.Row.Options.UseFont = True
        Me.gv_main.Appearance.SelectedRow.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.gv_main.Appearance.SelectedRow.Options.UseFont = True
        Me.gv_main.ColumnPanelRowHeight = 30
        Me.gv_main.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gv_main.GridControl = Me.gc_main
        Me.gv_main.Name = "gv_main"
        Me.gv_main.OptionsBehavior.AlignGroupSummaryInGroupRow = DevExpress.Utils.DefaultBoolean.[True]
        Me.gv_main.OptionsBehavior.Editable = False
        Me.gv_main.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gv_main.OptionsView.ColumnAutoWidth = False
        Me.gv_main.OptionsView.ShowGroupPanel = False
        Me.gv_main.OptionsView.ShowIndicator = False
        Me.gv_main.OptionsView.ShowPreview = True
        Me.gv_main.RowHeight = 25
        '
        'btn_ToolsPanel
        '
        Me.btn_ToolsPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_ToolsPanel.Image = CType(resources.GetObject("btn_ToolsPanel.Image"), System.Drawing.Image)
        Me.btn_ToolsPanel.Location = New System.Drawing.Point(1105, 17)
        Me.btn_ToolsPanel.Name = "btn_ToolsPanel"
        Me.btn_ToolsPanel.Size = New System.Drawing.Size(130, 24)
        Me.btn_ToolsPanel.TabIndex = 3
        Me.btn_ToolsPanel.UseVisualStyleBackColor = True
        '
        'labelX2
        '
        Me.labelX2.AutoSize = True
        Me.labelX2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.labelX2.Location = New System.Drawing.Point(1, -1)
        Me.labelX2.Name = "labelX2"
        Me.labelX2.Size = New System.Drawing.Size(63, 19)
        Me.labelX2.TabIndex = 0
        Me.labelX2.Text = "As On Date"
        '
        'lbl_other_criteria
        '
        Me.lbl_other_criteria.AutoSize = True
        Me.lbl_other_criteria.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.lbl_other_criteria.ForeColor = System.Drawing.Color.Black
        Me.lbl_other_criteria.Location = New System.Drawing.Point(860, 0)
        Me.lbl_other_criteria.Name = "lbl_other_criteria"
        Me.lbl_other_criteria.Size = New System.Drawing.Size(83, 19)
        Me.lbl_other_criteria.TabIndex = 4
        Me.lbl_other_criteria.Text = "Refresh"
        '
        'txt_search
        '
        Me.txt_search.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.txt_search.Location = New System.Drawing.Point(856, 18)
        Me.txt_search.Name = "txt_search"
        Me.txt_search.Size = New System.Drawing.Size(250, 22)
        Me.txt_search.TabIndex = 10
        '
        'lblRecordCount
        '
        Me.lblRecordCount.AutoSize = True
        Me.lblRecordCount.Location = New System.Drawing.Point(70, 0)
        Me.lblRecordCount.Name = "lblRecordCount"
        Me.lblRecordCount.TabIndex = 11
        '
        'chkNonSaleItems
        '
        Me.chkNonSaleItems.AutoSize = True
        Me.chkNonSaleItems.Location = New System.Drawing.Point(250, 0)
        Me.chkNonSaleItems.Name = "chkNonSaleItems"
        Me.chkNonSaleItems.TabIndex = 12
        Me.chkNonSaleItems.Text = "Non-sale items"
        '
        'frmStockMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1256, 640)
        Me.Controls.Add(Me.panel_criteria)
        Me.Controls.Add(Me.metroToolbar1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmStockMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Stock Inventory"
        Me.metroToolbar1.ResumeLayout(False)
        Me.panel_criteria.ResumeLayout(False)
        Me.panel_criteria.PerformLayout()
        Me.panel_data.ResumeLayout(False)
        Me.panel_data.PerformLayout()
        CType(Me.gc_main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        '
        'The pieces' other names for the toolbar's items, the grid, the search box, the dates and
        'the refresh button
        '
        Me.MainToolbar = Me.metroToolbar1
        Me.itemAdd = Me.bni_add
        Me.itemEdit = Me.bni_Edit
        Me.itemDelete = Me.bni_Delete
        Me.itemExport = Me.bni_Export
        Me.itemPrint = Me.bni_Print
        Me.dgvData = Me.gc_main
        Me.StockGrid = Me.gc_main
        Me.GridView1 = Me.gv_main
        Me.StockGridView = Me.gv_main
        Me.txtSearch = Me.txt_search
        Me.SearchTextBox = Me.txt_search
        Me.dtpDateBegin = Me.dtp_start
        Me.FromDatePicker = Me.dtp_start
        Me.dtpDateEnd = Me.dtp_end
        Me.ToDatePicker = Me.dtp_end
        Me.btnRefresh = Me.btn_refresh
        Me.RefreshButton = Me.btn_refresh
        Me.GroupBox1 = Me.panel_data
        Me.GroupBox2 = Me.panel_criteria
        Me.ItemsGroupBox = Me.panel_criteria
        Me.FilterGroupBox = Me.panel_data
    End Sub

    Friend WithEvents bni_First As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_Back As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_Next As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_Last As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_add As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_Delete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_Refresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_Print As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_printer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_Export As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_Transfer As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_Filter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_RecInForEvidence As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_RecOutForEvidence As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_InvTrans As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_ExcecuteStock As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_StockController As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents bni_NewStockControllerTransaction As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents panel_criteria As System.Windows.Forms.GroupBox
    Friend WithEvents panel_data As System.Windows.Forms.GroupBox
    Friend WithEvents btn_refresh As System.Windows.Forms.Button
    Friend WithEvents dtp_end As System.Windows.Forms.DateTimePicker
    Friend WithEvents labelX3 As System.Windows.Forms.Label
    Friend WithEvents dtp_start As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbl_start As System.Windows.Forms.Label
    Friend WithEvents gc_main As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv_main As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btn_ToolsPanel As System.Windows.Forms.Button
    Friend WithEvents labelX2 As System.Windows.Forms.Label
    Friend WithEvents lbl_other_criteria As System.Windows.Forms.Label
    Friend WithEvents txt_search As System.Windows.Forms.TextBox
    Friend WithEvents chkNonSaleItems As System.Windows.Forms.CheckBox

End Class
