Partial Class frmInvBillMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.mtlbrPosMaintenance = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.lblScreenHeader = New DevComponents.DotNetBar.LabelX()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSearchClient = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSearchItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnQtyPrice = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRefresh = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNavigate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFirst = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrevious = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNext = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLast = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrintMenu = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrintBill = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrintItemBarcode = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOther = New DevComponents.DotNetBar.ButtonItem()
        Me.btnHelp = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAbout = New DevComponents.DotNetBar.ButtonItem()
        Me.btnClose = New DevComponents.DotNetBar.ButtonItem()
        Me.gbBillMaster = New System.Windows.Forms.GroupBox()
        Me.gbBillDetailList = New System.Windows.Forms.GroupBox()
        Me.btnDeleteLine = New System.Windows.Forms.Button()
        Me.dtmBillDate = New System.Windows.Forms.DateTimePicker()
        Me.lblBillDate = New System.Windows.Forms.Label()
        Me.dtmBillTime = New System.Windows.Forms.DateTimePicker()
        Me.lblBillTime = New System.Windows.Forms.Label()
        Me.gridBillDetails = New DevExpress.XtraGrid.GridControl()
        Me.gridViewBillDetails = New DevExpress.XtraGrid.Views.Grid.GridView()
        ' The list's column set-up reaches the same view as GridView1.
        Me.GridView1 = Me.gridViewBillDetails
        Me.btnPrintClientBarcode = New System.Windows.Forms.Button()
        Me.lblClient = New System.Windows.Forms.Label()
        Me.lblItem = New System.Windows.Forms.Label()
        Me.txtBillNb = New System.Windows.Forms.TextBox()
        Me.btnItemGroupDateInvoice = New DevComponents.DotNetBar.ButtonItem()
        Me.btnGenerateRecFacture = New DevComponents.DotNetBar.ButtonItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dteFromDate = New DevExpress.XtraEditors.DateEdit()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dteToDate = New DevExpress.XtraEditors.DateEdit()
        Me.btnSearchDate = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.DrtCurrency = New System.Windows.Forms.Label()
        Me.tlt = New System.Windows.Forms.ToolTip(Me._components)
        Me.mtlbrPosMaintenance.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbBillMaster.SuspendLayout()
        Me.gbBillDetailList.SuspendLayout()
        CType(Me.gridBillDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridViewBillDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mtlbrPosMaintenance
        '
        Me.mtlbrPosMaintenance.BackColor = System.Drawing.Color.Transparent
        Me.mtlbrPosMaintenance.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.mtlbrPosMaintenance.ContainerControlProcessDialogKey = True
        Me.mtlbrPosMaintenance.Controls.Add(Me.lblScreenHeader)
        Me.mtlbrPosMaintenance.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.mtlbrPosMaintenance.Dock = System.Windows.Forms.DockStyle.Top
        Me.mtlbrPosMaintenance.DragDropSupport = True
        Me.mtlbrPosMaintenance.Expanded = False
        Me.mtlbrPosMaintenance.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtlbrPosMaintenance.ForeColor = System.Drawing.Color.Black
        Me.mtlbrPosMaintenance.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnNew, Me.btnEdit, Me.btnSearchClient, Me.btnSearchItem, Me.btnQtyPrice, Me.btnSave, Me.btnRefresh, Me.btnNavigate, Me.btnPrint, Me.btnPrintMenu, Me.btnOther, Me.btnClose})
        Me.mtlbrPosMaintenance.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnItemGroupDateInvoice, Me.btnGenerateRecFacture})
        Me.mtlbrPosMaintenance.LicenseKey = "YOUR-LICENSE-KEY"
        Me.mtlbrPosMaintenance.Location = New System.Drawing.Point(2, 2)
        Me.mtlbrPosMaintenance.Name = "mtlbrPosMaintenance"
        Me.mtlbrPosMaintenance.Size = New System.Drawing.Size(1075, 89)
        Me.mtlbrPosMaintenance.TabIndex = 51
        '
        'lblScreenHeader
        '
        Me.lblScreenHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblScreenHeader.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblScreenHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblScreenHeader.Font = New System.Drawing.Font("Earhook Free", 25.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScreenHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblScreenHeader.Name = "lblScreenHeader"
        Me.lblScreenHeader.Size = New System.Drawing.Size(1075, 39)
        Me.lblScreenHeader.TabIndex = 9
        Me.lblScreenHeader.Text = "POS maintenance"
        Me.lblScreenHeader.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnNew
        '
        Me.btnNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNew.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Text = "New"
        Me.btnNew.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.Visible = False
        '
        'btnSearchClient
        '
        Me.btnSearchClient.BeginGroup = True
        Me.btnSearchClient.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchClient.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSearchClient.Name = "btnSearchClient"
        Me.btnSearchClient.Text = "Search Client"
        '
        'btnSearchItem
        '
        Me.btnSearchItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSearchItem.Name = "btnSearchItem"
        Me.btnSearchItem.Text = "Search Item"
        '
        'btnQtyPrice
        '
        Me.btnQtyPrice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnQtyPrice.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnQtyPrice.Name = "btnQtyPrice"
        Me.btnQtyPrice.Text = "Qty/Price"
        '
        'btnSave
        '
        Me.btnSave.BeginGroup = True
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "Save"
        '
        'btnRefresh
        '
        Me.btnRefresh.BeginGroup = True
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.Visible = False
        '
        'btnItemGroupDateInvoice
        '
        Me.btnItemGroupDateInvoice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnItemGroupDateInvoice.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemGroupDateInvoice.Name = "btnItemGroupDateInvoice"
        Me.btnItemGroupDateInvoice.Text = "btnItemGroupDateInvoice"
        '
        'btnNavigate
        '
        Me.btnNavigate.AutoExpandOnClick = True
        Me.btnNavigate.BeginGroup = True
        Me.btnNavigate.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnNavigate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNavigate.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnNavigate.Name = "btnNavigate"
        Me.btnNavigate.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnFirst, Me.btnPrevious, Me.btnNext, Me.btnLast})
        Me.btnNavigate.SubItemsExpandWidth = 10
        Me.btnNavigate.Text = "Navigate"
        '
        'btnFirst
        '
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Text = "First"
        '
        'btnPrevious
        '
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Text = "Previous"
        '
        'btnNext
        '
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Text = "Next"
        Me.btnNext.Visible = False
        '
        'btnLast
        '
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Text = "Last"
        Me.btnLast.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.BeginGroup = True
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.SubItemsExpandWidth = 10
        Me.btnPrint.Text = "Print"
        Me.btnPrint.Visible = False
        '
        'btnPrintMenu
        '
        Me.btnPrintMenu.BeginGroup = True
        Me.btnPrintMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintMenu.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPrintMenu.Name = "btnPrintMenu"
        Me.btnPrintMenu.PersonalizedMenus = DevComponents.DotNetBar.ePersonalizedMenus.DisplayOnHover
        Me.btnPrintMenu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPrintBill, Me.btnPrintItemBarcode})
        Me.btnPrintMenu.SubItemsExpandWidth = 10
        Me.btnPrintMenu.Text = "Printing"
        '
        'btnPrintBill
        '
        Me.btnPrintBill.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintBill.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPrintBill.Name = "btnPrintBill"
        Me.btnPrintBill.Text = "Print"
        '
        'btnPrintItemBarcode
        '
        Me.btnPrintItemBarcode.GlobalItem = False
        Me.btnPrintItemBarcode.Name = "btnPrintItemBarcode"
        Me.btnPrintItemBarcode.Text = "Item Bar"
        '
        'btnGenerateRecFacture
        '
        Me.btnGenerateRecFacture.BeginGroup = True
        Me.btnGenerateRecFacture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGenerateRecFacture.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnGenerateRecFacture.Name = "btnGenerateRecFacture"
        Me.btnGenerateRecFacture.Text = "btnGenerateRecFacture"
        '
        'btnOther
        '
        Me.btnOther.BeginGroup = True
        Me.btnOther.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOther.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnOther.Name = "btnOther"
        Me.btnOther.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnHelp, Me.btnAbout})
        Me.btnOther.SubItemsExpandWidth = 10
        Me.btnOther.Text = "Other"
        Me.btnOther.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Text = "Help"
        '
        'btnAbout
        '
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Text = "About"
        '
        'btnClose
        '
        Me.btnClose.BeginGroup = True
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "Close"
        '
        'gbBillMaster
        '
        Me.gbBillMaster.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbBillMaster.Controls.Add(Me.gbBillDetailList)
        Me.gbBillMaster.Controls.Add(Me.gridBillDetails)
        Me.gbBillMaster.Controls.Add(Me.btnPrintClientBarcode)
        Me.gbBillMaster.Controls.Add(Me.lblClient)
        Me.gbBillMaster.Controls.Add(Me.lblItem)
        Me.gbBillMaster.Controls.Add(Me.txtBillNb)
        Me.gbBillMaster.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbBillMaster.Location = New System.Drawing.Point(2, 91)
        Me.gbBillMaster.Name = "gbBillMaster"
        Me.gbBillMaster.Size = New System.Drawing.Size(1075, 450)
        Me.gbBillMaster.TabIndex = 52
        Me.gbBillMaster.TabStop = False
        Me.gbBillMaster.Text = "Bill"
        '
        'gbBillDetailList
        '
        Me.gbBillDetailList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbBillDetailList.Controls.Add(Me.btnDeleteLine)
        Me.gbBillDetailList.Controls.Add(Me.dtmBillDate)
        Me.gbBillDetailList.Controls.Add(Me.lblBillDate)
        Me.gbBillDetailList.Controls.Add(Me.dtmBillTime)
        Me.gbBillDetailList.Controls.Add(Me.lblBillTime)
        Me.gbBillDetailList.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbBillDetailList.Location = New System.Drawing.Point(3, 111)
        Me.gbBillDetailList.Name = "gbBillDetailList"
        Me.gbBillDetailList.Size = New System.Drawing.Size(1069, 46)
        Me.gbBillDetailList.TabIndex = 20
        Me.gbBillDetailList.TabStop = False
        Me.gbBillDetailList.Text = ""
        '
        'btnDeleteLine
        '
        Me.btnDeleteLine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteLine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteLine.FlatAppearance.MouseOverBackColor = System.Drawing.Color.MediumPurple
        Me.btnDeleteLine.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteLine.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteLine.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteLine.Location = New System.Drawing.Point(840, 10)
        Me.btnDeleteLine.Name = "btnDeleteLine"
        Me.btnDeleteLine.Size = New System.Drawing.Size(56, 32)
        Me.btnDeleteLine.TabIndex = 46
        Me.btnDeleteLine.Text = ""
        Me.btnDeleteLine.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeleteLine.UseVisualStyleBackColor = True
        '
        'dtmBillDate
        '
        Me.dtmBillDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtmBillDate.Location = New System.Drawing.Point(146, 9)
        Me.dtmBillDate.Name = "dtmBillDate"
        Me.dtmBillDate.Size = New System.Drawing.Size(639, 32)
        Me.dtmBillDate.TabIndex = 1
        '
        'lblBillDate
        '
        Me.lblBillDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBillDate.AutoSize = True
        Me.lblBillDate.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillDate.ForeColor = System.Drawing.Color.Black
        Me.lblBillDate.Location = New System.Drawing.Point(8, 13)
        Me.lblBillDate.Name = "lblBillDate"
        Me.lblBillDate.Size = New System.Drawing.Size(48, 21)
        Me.lblBillDate.TabIndex = 47
        Me.lblBillDate.Text = "Date"
        '
        'dtmBillTime
        '
        Me.dtmBillTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtmBillTime.Location = New System.Drawing.Point(930, 10)
        Me.dtmBillTime.Name = "dtmBillTime"
        Me.dtmBillTime.Size = New System.Drawing.Size(119, 32)
        Me.dtmBillTime.TabIndex = 2
        '
        'lblBillTime
        '
        Me.lblBillTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBillTime.AutoSize = True
        Me.lblBillTime.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillTime.ForeColor = System.Drawing.Color.Black
        Me.lblBillTime.Location = New System.Drawing.Point(800, 12)
        Me.lblBillTime.Name = "lblBillTime"
        Me.lblBillTime.Size = New System.Drawing.Size(39, 21)
        Me.lblBillTime.TabIndex = 49
        Me.lblBillTime.Text = "Time"
        '
        'gridBillDetails
        '
        Me.gridBillDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridBillDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gridBillDetails.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gridBillDetails.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode1.RelationName = "Level1"
        Me.gridBillDetails.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.gridBillDetails.Location = New System.Drawing.Point(3, 157)
        Me.gridBillDetails.MainView = Me.gridViewBillDetails
        Me.gridBillDetails.Name = "gridBillDetails"
        Me.gridBillDetails.Size = New System.Drawing.Size(1069, 290)
        Me.gridBillDetails.TabIndex = 10
        Me.gridBillDetails.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridViewBillDetails})
        '
        'gridViewBillDetails
        '
        Me.gridViewBillDetails.Appearance.FocusedRow.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridViewBillDetails.Appearance.FocusedRow.Options.UseFont = True
        Me.gridViewBillDetails.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.gridViewBillDetails.Appearance.HeaderPanel.Options.UseFont = True
        Me.gridViewBillDetails.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridViewBillDetails.Appearance.Row.Options.UseFont = True
        Me.gridViewBillDetails.Appearance.SelectedRow.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridViewBillDetails.Appearance.SelectedRow.Options.UseFont = True
        Me.gridViewBillDetails.Appearance.ViewCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridViewBillDetails.Appearance.ViewCaption.Options.UseFont = True
        Me.gridViewBillDetails.ColumnPanelRowHeight = 30
        Me.gridViewBillDetails.DrawFocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.gridViewBillDetails.GridControl = Me.gridBillDetails
        Me.gridViewBillDetails.Name = "gridViewBillDetails"
        Me.gridViewBillDetails.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridViewBillDetails.OptionsBehavior.Editable = False
        Me.gridViewBillDetails.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gridViewBillDetails.OptionsView.ColumnAutoWidth = False
        Me.gridViewBillDetails.OptionsView.EnableAppearanceEvenRow = True
        Me.gridViewBillDetails.OptionsView.EnableAppearanceOddRow = True
        Me.gridViewBillDetails.OptionsView.ShowGroupPanel = False
        ' The bill's item-line columns that ConfigureGridColumns sets up by field name.
        For Each itemField As String In New String() {"ItmName", "NoOfItm1", "NoOfItm2", "LineVal", "VatPercent", "LineDsc", "PriceNoVat", "TotNoVat", "PriceVat", "TotalNoVAT", "Currency", "APUSVal", "ItemCode", "ItmClass", "VatExVal", "VatExNum", "Stamp", "StampCode", "StampPerc", "StampAmount", "RecItem01", "GroupCode", "CustomItem", "ItemBarCode"}
            Me.gridViewBillDetails.Columns.AddField(itemField)
        Next
        Me.gridViewBillDetails.RowHeight = 30
        '
        'btnPrintClientBarcode
        '
        Me.btnPrintClientBarcode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintClientBarcode.Location = New System.Drawing.Point(8, 22)
        Me.btnPrintClientBarcode.Name = "btnPrintClientBarcode"
        Me.btnPrintClientBarcode.Size = New System.Drawing.Size(89, 32)
        Me.btnPrintClientBarcode.TabIndex = 9
        Me.btnPrintClientBarcode.UseVisualStyleBackColor = True
        '
        'lblClient
        '
        Me.lblClient.AutoSize = True
        Me.lblClient.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClient.Location = New System.Drawing.Point(222, 22)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(703, 32)
        Me.lblClient.TabIndex = 49
        Me.lblClient.Text = "Client"
        '
        'lblItem
        '
        Me.lblItem.AutoSize = True
        Me.lblItem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItem.ForeColor = System.Drawing.Color.Black
        Me.lblItem.Location = New System.Drawing.Point(222, 73)
        Me.lblItem.Name = "lblItem"
        Me.lblItem.Size = New System.Drawing.Size(853, 32)
        Me.lblItem.TabIndex = 50
        Me.lblItem.Text = ""
        '
        'txtBillNb
        '
        Me.txtBillNb.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillNb.Location = New System.Drawing.Point(103, 22)
        Me.txtBillNb.Name = "txtBillNb"
        Me.txtBillNb.Size = New System.Drawing.Size(102, 32)
        Me.txtBillNb.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.dteFromDate)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.dteToDate)
        Me.GroupBox1.Controls.Add(Me.btnSearchDate)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtSearch)
        Me.GroupBox1.Controls.Add(Me.lblRecordCount)
        Me.GroupBox1.Controls.Add(Me.DrtCurrency)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 543)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1079, 60)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'dteFromDate
        '
        Me.dteFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteFromDate.Location = New System.Drawing.Point(60, 20)
        Me.dteFromDate.Name = "dteFromDate"
        Me.dteFromDate.Size = New System.Drawing.Size(130, 29)
        Me.dteFromDate.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(200, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 21)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Label3"
        '
        'dteToDate
        '
        Me.dteToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteToDate.Location = New System.Drawing.Point(235, 20)
        Me.dteToDate.Name = "dteToDate"
        Me.dteToDate.Size = New System.Drawing.Size(130, 29)
        Me.dteToDate.TabIndex = 3
        '
        'btnSearchDate
        '
        Me.btnSearchDate.Location = New System.Drawing.Point(375, 18)
        Me.btnSearchDate.Name = "btnSearchDate"
        Me.btnSearchDate.Size = New System.Drawing.Size(90, 32)
        Me.btnSearchDate.TabIndex = 4
        Me.btnSearchDate.Text = "btnSearchDate"
        Me.btnSearchDate.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(480, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 21)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Label12"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(545, 20)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(220, 29)
        Me.txtSearch.TabIndex = 6
        '
        'lblRecordCount
        '
        Me.lblRecordCount.AutoSize = True
        Me.lblRecordCount.Location = New System.Drawing.Point(780, 24)
        Me.lblRecordCount.Name = "lblRecordCount"
        Me.lblRecordCount.Size = New System.Drawing.Size(0, 21)
        Me.lblRecordCount.TabIndex = 7
        '
        'DrtCurrency
        '
        Me.DrtCurrency.AutoSize = True
        Me.DrtCurrency.Location = New System.Drawing.Point(980, 24)
        Me.DrtCurrency.Name = "DrtCurrency"
        Me.DrtCurrency.Size = New System.Drawing.Size(0, 21)
        Me.DrtCurrency.TabIndex = 8
        '
        'frmInvBillMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1079, 603)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbBillMaster)
        Me.Controls.Add(Me.mtlbrPosMaintenance)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmInvBillMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "POS daily bills"
        Me.mtlbrPosMaintenance.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbBillMaster.ResumeLayout(False)
        Me.gbBillMaster.PerformLayout()
        Me.gbBillDetailList.ResumeLayout(False)
        Me.gbBillDetailList.PerformLayout()
        CType(Me.gridBillDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridViewBillDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents mtlbrPosMaintenance As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents lblScreenHeader As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSearchClient As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSearchItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnQtyPrice As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNavigate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFirst As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrevious As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNext As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLast As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintMenu As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintBill As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintItemBarcode As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOther As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAbout As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents gbBillMaster As System.Windows.Forms.GroupBox
    Friend WithEvents gbBillDetailList As System.Windows.Forms.GroupBox
    Friend WithEvents btnDeleteLine As System.Windows.Forms.Button
    Friend WithEvents dtmBillDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblBillDate As System.Windows.Forms.Label
    Friend WithEvents dtmBillTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblBillTime As System.Windows.Forms.Label
    Friend WithEvents gridBillDetails As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridViewBillDetails As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnPrintClientBarcode As System.Windows.Forms.Button
    Friend WithEvents lblClient As System.Windows.Forms.Label
    Friend WithEvents lblItem As System.Windows.Forms.Label
    Friend WithEvents txtBillNb As System.Windows.Forms.TextBox
    Friend WithEvents btnGenerateRecFacture As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DrtCurrency As System.Windows.Forms.Label
    Friend WithEvents tlt As System.Windows.Forms.ToolTip
    Friend WithEvents dteFromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteToDate As DevExpress.XtraEditors.DateEdit
End Class
