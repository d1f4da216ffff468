Partial Class frmCashMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCashMain))
        Dim LevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.Mtb_Main = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.lbPage = New DevComponents.DotNetBar.LabelX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSeparator2 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSeparator = New DevComponents.DotNetBar.ButtonItem()
        Me.btnClose = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFirst = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrevious = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNext = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRibbonTabGroupSortFilter = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSort = New DevComponents.DotNetBar.ButtonItem()
        Me.btnShowGroupingSort = New DevComponents.DotNetBar.ButtonItem()
        Me.btnShowTotalsInformationSort = New DevComponents.DotNetBar.ButtonItem()
        Me.btnShowAdvancedSearchPanelFlyout = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDocuments = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDocumentPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrintPreview = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOptions = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOption1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOption2 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLast = New DevComponents.DotNetBar.ButtonItem()
        Me.GB_Main = New System.Windows.Forms.GroupBox()
        Me.CHK_AllDate = New System.Windows.Forms.CheckBox()
        Me.GB_DateLine = New System.Windows.Forms.GroupBox()
        Me.btnSelectDate = New System.Windows.Forms.Button()
        Me.dtp_ToDate = New System.Windows.Forms.DateTimePicker()
        Me.lbToDate = New System.Windows.Forms.Label()
        Me.dtp_FromDate = New System.Windows.Forms.DateTimePicker()
        Me.lbFromDate = New System.Windows.Forms.Label()
        Me.GrdData = New DevExpress.XtraGrid.GridControl()
        Me.GrdList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnSelectStore = New System.Windows.Forms.Button()
        Me.lbStoreCaption = New System.Windows.Forms.Label()
        Me.lbNote = New System.Windows.Forms.Label()
        Me.txtStoreSearchShow = New System.Windows.Forms.TextBox()
        Me.StatusPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.CountSuffixLabel = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblPeriod = New System.Windows.Forms.Label()
        Me.lblSearchInfo = New System.Windows.Forms.Label()
        Me.picStatus = New System.Windows.Forms.PictureBox()
        Me.pnlSearch = New System.Windows.Forms.Panel()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.chkSearchProduct = New System.Windows.Forms.CheckBox()
        Me.TxtProduct = New System.Windows.Forms.TextBox()
        Me.txtobser = New System.Windows.Forms.TextBox()
        Me.chkGroup = New System.Windows.Forms.CheckBox()
        Me.PaidCheckBox = New System.Windows.Forms.CheckBox()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.txtBillNumber2 = New System.Windows.Forms.TextBox()
        Me.txtTotalAmount = New System.Windows.Forms.TextBox()
        Me.btnSaveSXLS = New System.Windows.Forms.Button()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.itemAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.itemEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.itemDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.itemDeleteSelect = New DevComponents.DotNetBar.ButtonItem()
        Me.itemSave = New DevComponents.DotNetBar.ButtonItem()
        Me.itemExportXLS = New DevComponents.DotNetBar.ButtonItem()
        Me.itemPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemShowAll = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemGroupDateInvoice = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Mtb_Main.SuspendLayout()
        Me.GB_Main.SuspendLayout()
        Me.StatusPanel.SuspendLayout()
        Me.GB_DateLine.SuspendLayout()
        CType(Me.GrdData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Mtb_Main
        '
        Me.Mtb_Main.BackColor = System.Drawing.Color.Transparent
        Me.Mtb_Main.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Mtb_Main.ContainerControlProcessDialogKey = True
        Me.Mtb_Main.Controls.Add(Me.lbPage)
        Me.Mtb_Main.Cursor = System.Windows.Forms.Cursors.Default
        Me.Mtb_Main.Dock = System.Windows.Forms.DockStyle.Top
        Me.Mtb_Main.DragDropSupport = True
        Me.Mtb_Main.Expanded = True
        Me.Mtb_Main.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mtb_Main.ForeColor = System.Drawing.Color.Black
        Me.Mtb_Main.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnCancel, Me.btnSeparator2, Me.btnSeparator, Me.itemAdd, Me.itemEdit, Me.itemDelete, Me.itemDeleteSelect, Me.itemSave, Me.itemExportXLS, Me.itemPrint, Me.btnItemShowAll, Me.btnItemGroupDateInvoice, Me.btnClose, Me.btnFirst, Me.btnPrevious, Me.btnNext, Me.btnRibbonTabGroupSortFilter, Me.btnPrint, Me.btnDocuments, Me.btnOptions, Me.btnLast})
        Me.Mtb_Main.Location = New System.Drawing.Point(0, 0)
        Me.Mtb_Main.Name = "Mtb_Main"
        Me.Mtb_Main.Size = New System.Drawing.Size(1193, 77)
        Me.Mtb_Main.TabIndex = 0
        '
        'lbPage
        '
        Me.lbPage.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lbPage.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbPage.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbPage.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPage.Location = New System.Drawing.Point(0, 0)
        Me.lbPage.Name = "lbPage"
        Me.lbPage.Size = New System.Drawing.Size(375, 17)
        Me.lbPage.TabIndex = 100001
        Me.lbPage.Text = "lbPage"
        Me.lbPage.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Text = "btnCancel"
        Me.btnCancel.Visible = False
        '
        'btnSeparator2
        '
        Me.btnSeparator2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeparator2.Image = CType(resources.GetObject("btnSeparator2.Image"), System.Drawing.Image)
        Me.btnSeparator2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSeparator2.Name = "btnSeparator2"
        Me.btnSeparator2.Text = "btnSeparator2"
        Me.btnSeparator2.Visible = False
        '
        'btnSeparator
        '
        Me.btnSeparator.BeginGroup = True
        Me.btnSeparator.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSeparator.Image = CType(resources.GetObject("btnSeparator.Image"), System.Drawing.Image)
        Me.btnSeparator.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSeparator.Name = "btnSeparator"
        Me.btnSeparator.Text = "btnSeparator"
        '
        'itemAdd
        '
        Me.itemAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.itemAdd.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.itemAdd.Name = "itemAdd"
        Me.itemAdd.Text = "itemAdd"
        '
        'itemEdit
        '
        Me.itemEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.itemEdit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.itemEdit.Name = "itemEdit"
        Me.itemEdit.Text = "itemEdit"
        '
        'itemDelete
        '
        Me.itemDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.itemDelete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.itemDelete.Name = "itemDelete"
        Me.itemDelete.Text = "itemDelete"
        '
        'itemDeleteSelect
        '
        Me.itemDeleteSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.itemDeleteSelect.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.itemDeleteSelect.Name = "itemDeleteSelect"
        Me.itemDeleteSelect.Text = "itemDeleteSelect"
        '
        'itemSave
        '
        Me.itemSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.itemSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.itemSave.Name = "itemSave"
        Me.itemSave.Text = "itemSave"
        '
        'itemExportXLS
        '
        Me.itemExportXLS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.itemExportXLS.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.itemExportXLS.Name = "itemExportXLS"
        Me.itemExportXLS.Text = "itemExportXLS"
        '
        'itemPrint
        '
        Me.itemPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.itemPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.itemPrint.Name = "itemPrint"
        Me.itemPrint.Text = "itemPrint"
        '
        'btnItemShowAll
        '
        Me.btnItemShowAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnItemShowAll.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemShowAll.Name = "btnItemShowAll"
        Me.btnItemShowAll.Text = "btnItemShowAll"
        '
        'btnItemGroupDateInvoice
        '
        Me.btnItemGroupDateInvoice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnItemGroupDateInvoice.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnItemGroupDateInvoice.Name = "btnItemGroupDateInvoice"
        Me.btnItemGroupDateInvoice.Text = "btnItemGroupDateInvoice"
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "btnClose"
        '
        'btnFirst
        '
        Me.btnFirst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFirst.Image = CType(resources.GetObject("btnFirst.Image"), System.Drawing.Image)
        Me.btnFirst.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Text = "btnFirst"
        '
        'btnPrevious
        '
        Me.btnPrevious.BeginGroup = True
        Me.btnPrevious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrevious.Image = CType(resources.GetObject("btnPrevious.Image"), System.Drawing.Image)
        Me.btnPrevious.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Text = "btnPrevious"
        '
        'btnNext
        '
        Me.btnNext.BeginGroup = True
        Me.btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Text = "btnNext"
        Me.btnNext.Visible = False
        '
        'btnRibbonTabGroupSortFilter
        '
        Me.btnRibbonTabGroupSortFilter.AutoExpandOnClick = True
        Me.btnRibbonTabGroupSortFilter.BeginGroup = True
        Me.btnRibbonTabGroupSortFilter.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnRibbonTabGroupSortFilter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRibbonTabGroupSortFilter.Image = CType(resources.GetObject("btnRibbonTabGroupSortFilter.Image"), System.Drawing.Image)
        Me.btnRibbonTabGroupSortFilter.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnRibbonTabGroupSortFilter.Name = "btnRibbonTabGroupSortFilter"
        Me.btnRibbonTabGroupSortFilter.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSort, Me.btnShowGroupingSort, Me.btnShowTotalsInformationSort, Me.btnShowAdvancedSearchPanelFlyout})
        Me.btnRibbonTabGroupSortFilter.SubItemsExpandWidth = 14
        Me.btnRibbonTabGroupSortFilter.Text = "Sắp xếp và Tìm kiếm"
        '
        'btnSort
        '
        Me.btnSort.Image = CType(resources.GetObject("btnSort.Image"), System.Drawing.Image)
        Me.btnSort.Name = "btnSort"
        Me.btnSort.Text = "Sort By"
        '
        'btnShowGroupingSort
        '
        Me.btnShowGroupingSort.Image = CType(resources.GetObject("btnShowGroupingSort.Image"), System.Drawing.Image)
        Me.btnShowGroupingSort.Name = "btnShowGroupingSort"
        Me.btnShowGroupingSort.Text = "Nhóm"
        '
        'btnShowTotalsInformationSort
        '
        Me.btnShowTotalsInformationSort.Image = CType(resources.GetObject("btnShowTotalsInformationSort.Image"), System.Drawing.Image)
        Me.btnShowTotalsInformationSort.Name = "btnShowTotalsInformationSort"
        Me.btnShowTotalsInformationSort.Text = "Tổng"
        '
        'btnShowAdvancedSearchPanelFlyout
        '
        Me.btnShowAdvancedSearchPanelFlyout.Image = CType(resources.GetObject("btnShowAdvancedSearchPanelFlyout.Image"), System.Drawing.Image)
        Me.btnShowAdvancedSearchPanelFlyout.Name = "btnShowAdvancedSearchPanelFlyout"
        Me.btnShowAdvancedSearchPanelFlyout.Text = "Tìm kiếm nâng cao"
        '
        'btnPrint
        '
        Me.btnPrint.BeginGroup = True
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.SubItemsExpandWidth = 14
        Me.btnPrint.Text = "btnPrint"
        Me.btnPrint.Visible = False
        '
        'btnDocuments
        '
        Me.btnDocuments.BeginGroup = True
        Me.btnDocuments.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDocuments.Image = CType(resources.GetObject("btnDocuments.Image"), System.Drawing.Image)
        Me.btnDocuments.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDocuments.Name = "btnDocuments"
        Me.btnDocuments.PersonalizedMenus = DevComponents.DotNetBar.ePersonalizedMenus.Both
        Me.btnDocuments.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDocumentPrint, Me.btnPrintPreview})
        Me.btnDocuments.SubItemsExpandWidth = 14
        Me.btnDocuments.Text = "Chứng từ"
        '
        'btnDocumentPrint
        '
        Me.btnDocumentPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDocumentPrint.Image = CType(resources.GetObject("btnDocumentPrint.Image"), System.Drawing.Image)
        Me.btnDocumentPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDocumentPrint.Name = "btnDocumentPrint"
        Me.btnDocumentPrint.Text = "btnPrint"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Enabled = False
        Me.btnPrintPreview.Image = CType(resources.GetObject("btnPrintPreview.Image"), System.Drawing.Image)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Text = "btnPrintPreview"
        '
        'btnOptions
        '
        Me.btnOptions.BeginGroup = True
        Me.btnOptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOptions.Image = CType(resources.GetObject("btnOptions.Image"), System.Drawing.Image)
        Me.btnOptions.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnOption1, Me.btnOption2})
        Me.btnOptions.SubItemsExpandWidth = 14
        Me.btnOptions.Text = "btnOptions"
        Me.btnOptions.Visible = False
        '
        'btnOption1
        '
        Me.btnOption1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOption1.Image = CType(resources.GetObject("btnOption1.Image"), System.Drawing.Image)
        Me.btnOption1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnOption1.Name = "btnOption1"
        Me.btnOption1.Text = "btnOption1"
        '
        'btnOption2
        '
        Me.btnOption2.Image = CType(resources.GetObject("btnOption2.Image"), System.Drawing.Image)
        Me.btnOption2.Name = "btnOption2"
        Me.btnOption2.Text = "btnOption2"
        '
        'btnLast
        '
        Me.btnLast.BeginGroup = True
        Me.btnLast.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLast.Image = CType(resources.GetObject("btnLast.Image"), System.Drawing.Image)
        Me.btnLast.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Text = "btnLast"
        '
        'GB_Main
        '
        Me.GB_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_Main.Controls.Add(Me.CHK_AllDate)
        Me.GB_Main.Controls.Add(Me.GB_DateLine)
        Me.GB_Main.Controls.Add(Me.GrdData)
        Me.GB_Main.Controls.Add(Me.btnSelectStore)
        Me.GB_Main.Controls.Add(Me.lbStoreCaption)
        Me.GB_Main.Controls.Add(Me.lbNote)
        Me.GB_Main.Controls.Add(Me.txtStoreSearchShow)
        Me.GB_Main.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_Main.Location = New System.Drawing.Point(0, 77)
        Me.GB_Main.Name = "GB_Main"
        Me.GB_Main.Size = New System.Drawing.Size(1193, 673)
        Me.GB_Main.TabIndex = 10000
        Me.GB_Main.TabStop = False
        Me.GB_Main.Text = "GB_Main"
        '
        'CHK_AllDate
        '
        Me.CHK_AllDate.AutoSize = True
        Me.CHK_AllDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_AllDate.Location = New System.Drawing.Point(13, 55)
        Me.CHK_AllDate.Name = "CHK_AllDate"
        Me.CHK_AllDate.Size = New System.Drawing.Size(299, 24)
        Me.CHK_AllDate.TabIndex = 10005
        Me.CHK_AllDate.Text = "Tất cả ngày tháng năm"
        Me.CHK_AllDate.UseVisualStyleBackColor = True
        '
        'GB_DateLine
        '
        Me.GB_DateLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_DateLine.Controls.Add(Me.btnSelectDate)
        Me.GB_DateLine.Controls.Add(Me.dtp_ToDate)
        Me.GB_DateLine.Controls.Add(Me.lbToDate)
        Me.GB_DateLine.Controls.Add(Me.dtp_FromDate)
        Me.GB_DateLine.Controls.Add(Me.lbFromDate)
        Me.GB_DateLine.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_DateLine.Location = New System.Drawing.Point(15, 83)
        Me.GB_DateLine.Name = "GB_DateLine"
        Me.GB_DateLine.Size = New System.Drawing.Size(391, 86)
        Me.GB_DateLine.TabIndex = 10001
        Me.GB_DateLine.TabStop = False
        Me.GB_DateLine.Text = "GB_DateLine"
        '
        'btnSelectDate
        '
        Me.btnSelectDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectDate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelectDate.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSelectDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelectDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectDate.Image = CType(resources.GetObject("btnSelectDate.Image"), System.Drawing.Image)
        Me.btnSelectDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelectDate.Location = New System.Drawing.Point(311, 53)
        Me.btnSelectDate.Name = "btnSelectDate"
        Me.btnSelectDate.Size = New System.Drawing.Size(63, 27)
        Me.btnSelectDate.TabIndex = 10004
        Me.btnSelectDate.Text = "OK"
        Me.btnSelectDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelectDate.UseVisualStyleBackColor = True
        '
        'dtp_ToDate
        '
        Me.dtp_ToDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtp_ToDate.Location = New System.Drawing.Point(161, 53)
        Me.dtp_ToDate.Name = "dtp_ToDate"
        Me.dtp_ToDate.Size = New System.Drawing.Size(144, 25)
        Me.dtp_ToDate.TabIndex = 10003
        '
        'lbToDate
        '
        Me.lbToDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbToDate.AutoSize = True
        Me.lbToDate.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbToDate.ForeColor = System.Drawing.Color.Black
        Me.lbToDate.Location = New System.Drawing.Point(66, 57)
        Me.lbToDate.Name = "lbToDate"
        Me.lbToDate.Size = New System.Drawing.Size(90, 23)
        Me.lbToDate.TabIndex = 10002
        Me.lbToDate.Text = "Đến"
        '
        'dtp_FromDate
        '
        Me.dtp_FromDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtp_FromDate.Location = New System.Drawing.Point(230, 14)
        Me.dtp_FromDate.Name = "dtp_FromDate"
        Me.dtp_FromDate.Size = New System.Drawing.Size(144, 25)
        Me.dtp_FromDate.TabIndex = 10001
        '
        'lbFromDate
        '
        Me.lbFromDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbFromDate.AutoSize = True
        Me.lbFromDate.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFromDate.ForeColor = System.Drawing.Color.Black
        Me.lbFromDate.Location = New System.Drawing.Point(135, 18)
        Me.lbFromDate.Name = "lbFromDate"
        Me.lbFromDate.Size = New System.Drawing.Size(90, 23)
        Me.lbFromDate.TabIndex = 10000
        Me.lbFromDate.Text = "Từ ngày"
        '
        'GrdData
        '
        Me.GrdData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrdData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.GrdData.EmbeddedNavigator.Padding = New System.Windows.Forms.Padding(1, 2, 0, 2)
        Me.GrdData.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LevelNode1.RelationName = "Level1"
        Me.GrdData.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {LevelNode1})
        Me.GrdData.Location = New System.Drawing.Point(15, 180)
        Me.GrdData.MainView = Me.GrdList
        Me.GrdData.Name = "GrdData"
        Me.GrdData.Size = New System.Drawing.Size(1166, 555)
        Me.GrdData.TabIndex = 20000
        Me.GrdData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrdList})
        '
        'GrdList
        '
        Me.GrdList.Appearance.FocusedRow.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdList.Appearance.FocusedRow.Options.UseFont = True
        Me.GrdList.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.GrdList.Appearance.HeaderPanel.Options.UseFont = True
        Me.GrdList.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdList.Appearance.Row.Options.UseFont = True
        Me.GrdList.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdList.Appearance.SelectedRow.Options.UseFont = True
        Me.GrdList.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrdList.Appearance.ViewCaption.Options.UseFont = True
        Me.GrdList.ColumnPanelRowHeight = 30
        Me.GrdList.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GrdList.GridControl = Me.GrdData
        Me.GrdList.Name = "GrdList"
        Me.GrdList.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GrdList.OptionsBehavior.Editable = False
        Me.GrdList.OptionsSelection.UseIndicatorForSelection = False
        Me.GrdList.OptionsView.ColumnAutoWidth = False
        Me.GrdList.OptionsView.EnableAppearanceEvenRow = True
        Me.GrdList.OptionsView.ShowFooter = True
        Me.GrdList.OptionsView.ShowGroupPanel = False
        Me.GrdList.RowHeight = 35
        '
        'btnSelectStore
        '
        Me.btnSelectStore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelectStore.Image = CType(resources.GetObject("btnSelectStore.Image"), System.Drawing.Image)
        Me.btnSelectStore.Location = New System.Drawing.Point(581, 146)
        Me.btnSelectStore.Name = "btnSelectStore"
        Me.btnSelectStore.Size = New System.Drawing.Size(36, 33)
        Me.btnSelectStore.TabIndex = 10036
        Me.btnSelectStore.UseVisualStyleBackColor = True
        '
        'lbStoreCaption
        '
        Me.lbStoreCaption.AutoSize = True
        Me.lbStoreCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbStoreCaption.Location = New System.Drawing.Point(15, 146)
        Me.lbStoreCaption.Name = "lbStoreCaption"
        Me.lbStoreCaption.Size = New System.Drawing.Size(137, 28)
        Me.lbStoreCaption.TabIndex = 10037
        Me.lbStoreCaption.Text = "lbStoreCaption"
        '
        'lbNote
        '
        Me.lbNote.AutoSize = True
        Me.lbNote.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNote.ForeColor = System.Drawing.Color.Black
        Me.lbNote.Location = New System.Drawing.Point(623, 150)
        Me.lbNote.Name = "lbNote"
        Me.lbNote.Size = New System.Drawing.Size(32, 19)
        Me.lbNote.TabIndex = 10039
        Me.lbNote.Text = "OK"
        '
        'txtStoreSearchShow
        '
        Me.txtStoreSearchShow.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStoreSearchShow.Location = New System.Drawing.Point(158, 146)
        Me.txtStoreSearchShow.Name = "txtStoreSearchShow"
        Me.txtStoreSearchShow.Size = New System.Drawing.Size(423, 30)
        Me.txtStoreSearchShow.TabIndex = 10038
        '
        'StatusPanel
        '
        Me.StatusPanel.AutoSize = True
        Me.StatusPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusPanel.Controls.Add(Me.lblRecordCount)
        Me.StatusPanel.Controls.Add(Me.CountSuffixLabel)
        Me.StatusPanel.Controls.Add(Me.lblTotal)
        Me.StatusPanel.Controls.Add(Me.lblPeriod)
        Me.StatusPanel.Controls.Add(Me.lblSearchInfo)
        Me.StatusPanel.Controls.Add(Me.picStatus)
        Me.StatusPanel.Controls.Add(Me.pnlSearch)
        Me.StatusPanel.Controls.Add(Me.txtSearch)
        Me.StatusPanel.Controls.Add(Me.chkSearchProduct)
        Me.StatusPanel.Controls.Add(Me.TxtProduct)
        Me.StatusPanel.Controls.Add(Me.txtobser)
        Me.StatusPanel.Controls.Add(Me.chkGroup)
        Me.StatusPanel.Controls.Add(Me.PaidCheckBox)
        Me.StatusPanel.Controls.Add(Me.dteFrom)
        Me.StatusPanel.Controls.Add(Me.dteTo)
        Me.StatusPanel.Controls.Add(Me.txtBillNumber2)
        Me.StatusPanel.Controls.Add(Me.txtTotalAmount)
        Me.StatusPanel.Controls.Add(Me.btnSaveSXLS)
        Me.StatusPanel.Controls.Add(Me.LabelX1)
        Me.StatusPanel.Controls.Add(Me.btnRefresh)
        Me.StatusPanel.Name = "StatusPanel"
        Me.StatusPanel.TabIndex = 30000
        '
        'lblRecordCount
        '
        Me.lblRecordCount.AutoSize = True
        Me.lblRecordCount.Text = "lblRecordCount"
        Me.lblRecordCount.Name = "lblRecordCount"
        Me.lblRecordCount.TabIndex = 30001
        '
        'CountSuffixLabel
        '
        Me.CountSuffixLabel.AutoSize = True
        Me.CountSuffixLabel.Text = "CountSuffixLabel"
        Me.CountSuffixLabel.Name = "CountSuffixLabel"
        Me.CountSuffixLabel.TabIndex = 30002
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Text = "lblTotal"
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.TabIndex = 30003
        '
        'lblPeriod
        '
        Me.lblPeriod.AutoSize = True
        Me.lblPeriod.Text = "lblPeriod"
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.TabIndex = 30004
        '
        'lblSearchInfo
        '
        Me.lblSearchInfo.AutoSize = True
        Me.lblSearchInfo.Text = "lblSearchInfo"
        Me.lblSearchInfo.Name = "lblSearchInfo"
        Me.lblSearchInfo.TabIndex = 30005
        '
        'picStatus
        '
        Me.picStatus.Size = New System.Drawing.Size(100, 22)
        Me.picStatus.Name = "picStatus"
        Me.picStatus.TabIndex = 30006
        '
        'pnlSearch
        '
        Me.pnlSearch.Size = New System.Drawing.Size(100, 22)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.TabIndex = 30007
        '
        'txtSearch
        '
        Me.txtSearch.Size = New System.Drawing.Size(100, 22)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.TabIndex = 30008
        '
        'chkSearchProduct
        '
        Me.chkSearchProduct.AutoSize = True
        Me.chkSearchProduct.Text = "chkSearchProduct"
        Me.chkSearchProduct.Name = "chkSearchProduct"
        Me.chkSearchProduct.TabIndex = 30009
        '
        'TxtProduct
        '
        Me.TxtProduct.Size = New System.Drawing.Size(100, 22)
        Me.TxtProduct.Name = "TxtProduct"
        Me.TxtProduct.TabIndex = 30010
        '
        'txtobser
        '
        Me.txtobser.Size = New System.Drawing.Size(100, 22)
        Me.txtobser.Name = "txtobser"
        Me.txtobser.TabIndex = 30011
        '
        'chkGroup
        '
        Me.chkGroup.AutoSize = True
        Me.chkGroup.Text = "chkGroup"
        Me.chkGroup.Name = "chkGroup"
        Me.chkGroup.TabIndex = 30012
        '
        'PaidCheckBox
        '
        Me.PaidCheckBox.AutoSize = True
        Me.PaidCheckBox.Text = "PaidCheckBox"
        Me.PaidCheckBox.Name = "PaidCheckBox"
        Me.PaidCheckBox.TabIndex = 30013
        '
        'dteFrom
        '
        Me.dteFrom.Size = New System.Drawing.Size(130, 22)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.TabIndex = 30014
        '
        'dteTo
        '
        Me.dteTo.Size = New System.Drawing.Size(130, 22)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.TabIndex = 30015
        '
        'txtBillNumber2
        '
        Me.txtBillNumber2.Size = New System.Drawing.Size(100, 22)
        Me.txtBillNumber2.Name = "txtBillNumber2"
        Me.txtBillNumber2.TabIndex = 30016
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.Size = New System.Drawing.Size(100, 22)
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.TabIndex = 30017
        '
        'btnSaveSXLS
        '
        Me.btnSaveSXLS.Size = New System.Drawing.Size(100, 22)
        Me.btnSaveSXLS.Name = "btnSaveSXLS"
        Me.btnSaveSXLS.TabIndex = 30018
        '
        'btnRefresh
        '
        Me.btnRefresh.Size = New System.Drawing.Size(100, 22)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.TabIndex = 30020
        Me.btnRefresh.Text = "btnRefresh"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.Text = "LabelX1"
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.TabIndex = 30019
        '
        'frmCashMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1193, 750)
        Me.Controls.Add(Me.StatusPanel)
        Me.Controls.Add(Me.GB_Main)
        Me.Controls.Add(Me.Mtb_Main)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCashMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCashMain"
        '
        'The cash window reads the list's grid view under this name
        '
        Me.GridView1 = Me.GrdList
        '
        'The date search button is the date box's OK button
        '
        Me.btnSearchDate = Me.btnSelectDate
        Me.Mtb_Main.ResumeLayout(False)
        Me.StatusPanel.ResumeLayout(False)
        Me.StatusPanel.PerformLayout()
        Me.GB_Main.ResumeLayout(False)
        Me.GB_Main.PerformLayout()
        Me.GB_DateLine.ResumeLayout(False)
        Me.GB_DateLine.PerformLayout()
        CType(Me.GrdData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Mtb_Main As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents lbPage As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSeparator2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSeparator As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFirst As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrevious As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNext As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRibbonTabGroupSortFilter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnShowGroupingSort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnShowTotalsInformationSort As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnShowAdvancedSearchPanelFlyout As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDocuments As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDocumentPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintPreview As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOptions As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOption1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnOption2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLast As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GB_Main As System.Windows.Forms.GroupBox
    Friend WithEvents CHK_AllDate As System.Windows.Forms.CheckBox
    Friend WithEvents GB_DateLine As System.Windows.Forms.GroupBox
    Friend WithEvents btnSelectDate As System.Windows.Forms.Button
    Friend WithEvents dtp_ToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbToDate As System.Windows.Forms.Label
    Friend WithEvents dtp_FromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbFromDate As System.Windows.Forms.Label
    Friend WithEvents GrdData As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrdList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnSelectStore As System.Windows.Forms.Button
    Friend WithEvents lbStoreCaption As System.Windows.Forms.Label
    Friend WithEvents lbNote As System.Windows.Forms.Label
    Friend WithEvents txtStoreSearchShow As System.Windows.Forms.TextBox
    Friend WithEvents StatusPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents txtobser As System.Windows.Forms.TextBox
    Friend WithEvents TxtProduct As System.Windows.Forms.TextBox
    Friend WithEvents txtBillNumber2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalAmount As System.Windows.Forms.TextBox
    Friend WithEvents chkGroup As System.Windows.Forms.CheckBox
    Friend WithEvents PaidCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnSaveSXLS As System.Windows.Forms.Button
    Friend WithEvents CountSuffixLabel As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents lblSearchInfo As System.Windows.Forms.Label
    Friend WithEvents picStatus As System.Windows.Forms.PictureBox
    Friend WithEvents pnlSearch As System.Windows.Forms.Panel
End Class
