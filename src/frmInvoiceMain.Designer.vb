Partial Class frmInvoiceMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents tlbMain As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents lblNotes As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRemove As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnClearForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPreviousInv As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNextInv As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSend As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSendMail As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSendSMS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSendWhatsApp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintReceipt As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnReturn As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCloud As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFullCloudBackUp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFullCloudRestore As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnShowDesign As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAccessCtrl As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents saveRMenu As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents pnlMain As System.Windows.Forms.GroupBox
    Friend WithEvents pnlTop As System.Windows.Forms.GroupBox
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents dtFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents dtTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents chkPaid As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridsm As DevExpress.XtraGrid.GridControl
    Friend WithEvents dgv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnSearchNumber As System.Windows.Forms.Button
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents txtMobileNum As System.Windows.Forms.Label
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents ChkGroupMode As System.Windows.Forms.CheckBox
    Friend WithEvents pnlProgress As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoiceMain))
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.tlbMain = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.lblNotes = New DevComponents.DotNetBar.LabelX()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btnEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRemove = New DevComponents.DotNetBar.ButtonItem()
        Me.btnClearForm = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRefresh = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPreviousInv = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNextInv = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSend = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSendMail = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSendSMS = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSendWhatsApp = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrintReceipt = New DevComponents.DotNetBar.ButtonItem()
        Me.btnReturn = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCloud = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFullCloudBackUp = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFullCloudRestore = New DevComponents.DotNetBar.ButtonItem()
        Me.btnShowDesign = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAccessCtrl = New DevComponents.DotNetBar.ButtonItem()
        Me.saveRMenu = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemShowAll = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemReportSale = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemReportSaleTax = New DevComponents.DotNetBar.ButtonItem()
        Me.btnReportSaleDate = New DevComponents.DotNetBar.ButtonItem()
        Me.itemExport = New DevComponents.DotNetBar.ButtonItem()
        Me.itemExportXLS = New DevComponents.DotNetBar.ButtonItem()
        Me.itemExportHTML = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlMain = New System.Windows.Forms.GroupBox()
        Me.pnlTop = New System.Windows.Forms.GroupBox()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.dtFrom = New System.Windows.Forms.DateTimePicker()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.dtTo = New System.Windows.Forms.DateTimePicker()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.chkPaid = New System.Windows.Forms.CheckBox()
        Me.DataGridsm = New DevExpress.XtraGrid.GridControl()
        Me.dgv = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnSearchNumber = New System.Windows.Forms.Button()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.txtMobileNum = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.chkSearchProduct = New System.Windows.Forms.CheckBox()
        Me.ChkGroupMode = New System.Windows.Forms.CheckBox()
        Me.pnlProgress = New System.Windows.Forms.Panel()
        Me.tlbMain.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        Me.pnlTop.SuspendLayout()
        CType(Me.DataGridsm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlbMain
        '
        Me.tlbMain.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.tlbMain.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tlbMain.ContainerControlProcessDialogKey = True
        Me.tlbMain.Controls.Add(Me.lblNotes)
        Me.tlbMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.tlbMain.Dock = System.Windows.Forms.DockStyle.Left
        Me.tlbMain.DragDropSupport = True
        Me.tlbMain.Expanded = True
        Me.tlbMain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.tlbMain.ForeColor = System.Drawing.Color.Black
        Me.tlbMain.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAdd, Me.btnEdit, Me.btnRemove, Me.btnClearForm, Me.btnRefresh, Me.btnPrint, Me.btnItemShowAll, Me.btnItemReportSale, Me.btnItemReportSaleTax, Me.btnReportSaleDate, Me.itemExport, Me.btnPreviousInv, Me.btnNextInv, Me.btnSearch, Me.btnSend, Me.btnCloud, Me.btnShowDesign, Me.btnExit})
        Me.tlbMain.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.tlbMain.Location = New System.Drawing.Point(0, 0)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.Size = New System.Drawing.Size(71, 704)
        Me.tlbMain.TabIndex = 0
        '
        'lblNotes
        '
        Me.lblNotes.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNotes.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNotes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblNotes.Font = New System.Drawing.Font("Microsoft YaHei", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblNotes.Location = New System.Drawing.Point(0, 678)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(1095, 26)
        Me.lblNotes.TabIndex = 60
        Me.lblNotes.Text = "Notes: F1=Help ,F2=Add ,F3=Search ,F4=Clear ,F5=Refresh ,F6=Print ,F7=Save ,F8=Up" &
    "da" &
    "te ,F9=Sales Retrun"
        Me.lblNotes.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnAdd
        '
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.Image = CType(resources.GetObject("btnAdd.Image"), System.Drawing.Image)
        Me.btnAdd.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "     Add" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnAdd.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Text = " Edit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnEdit.Visible = False
        '
        'btnRemove
        '
        Me.btnRemove.BeginGroup = True
        Me.btnRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemove.Image = CType(resources.GetObject("btnRemove.Image"), System.Drawing.Image)
        Me.btnRemove.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Text = "  Delete"
        '
        'btnClearForm
        '
        Me.btnClearForm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClearForm.Image = CType(resources.GetObject("btnClearForm.Image"), System.Drawing.Image)
        Me.btnClearForm.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnClearForm.Name = "btnClearForm"
        Me.btnClearForm.Text = "  New"
        '
        'btnRefresh
        '
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Text = "  Refresh"
        '
        'btnPrint
        '
        Me.btnPrint.BeginGroup = True
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Text = "   Print"
        '
        'btnItemShowAll
        '
        Me.btnItemShowAll.BeginGroup = True
        Me.btnItemShowAll.Name = "btnItemShowAll"
        Me.btnItemShowAll.Text = "btnItemShowAll"
        '
        'btnItemReportSale
        '
        Me.btnItemReportSale.Name = "btnItemReportSale"
        Me.btnItemReportSale.Text = "btnItemReportSale"
        '
        'btnItemReportSaleTax
        '
        Me.btnItemReportSaleTax.Name = "btnItemReportSaleTax"
        Me.btnItemReportSaleTax.Text = "btnItemReportSaleTax"
        '
        'btnReportSaleDate
        '
        Me.btnReportSaleDate.Name = "btnReportSaleDate"
        Me.btnReportSaleDate.Text = "btnReportSaleDate"
        '
        'itemExport
        '
        Me.itemExport.AutoExpandOnClick = True
        Me.itemExport.Name = "itemExport"
        Me.itemExport.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemExportXLS, Me.itemExportHTML})
        Me.itemExport.Text = "itemExport"
        '
        'itemExportXLS
        '
        Me.itemExportXLS.Name = "itemExportXLS"
        Me.itemExportXLS.Text = "itemExportXLS"
        '
        'itemExportHTML
        '
        Me.itemExportHTML.Name = "itemExportHTML"
        Me.itemExportHTML.Text = "itemExportHTML"
        '
        'btnPreviousInv
        '
        Me.btnPreviousInv.BeginGroup = True
        Me.btnPreviousInv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPreviousInv.Image = CType(resources.GetObject("btnPreviousInv.Image"), System.Drawing.Image)
        Me.btnPreviousInv.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPreviousInv.Name = "btnPreviousInv"
        Me.btnPreviousInv.SubItemsExpandWidth = 12
        Me.btnPreviousInv.Text = "Previous" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        '
        'btnNextInv
        '
        Me.btnNextInv.BeginGroup = True
        Me.btnNextInv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNextInv.Image = CType(resources.GetObject("btnNextInv.Image"), System.Drawing.Image)
        Me.btnNextInv.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnNextInv.Name = "btnNextInv"
        Me.btnNextInv.SubItemsExpandWidth = 12
        Me.btnNextInv.Text = "   Next" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Invoice"
        '
        'btnSearch
        '
        Me.btnSearch.BeginGroup = True
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Text = "   Search"
        Me.btnSearch.Visible = False
        '
        'btnSend
        '
        Me.btnSend.AutoExpandOnClick = True
        Me.btnSend.BeginGroup = True
        Me.btnSend.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnSend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSend.Image = CType(resources.GetObject("btnSend.Image"), System.Drawing.Image)
        Me.btnSend.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSend.Name = "btnSend"
        Me.btnSend.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnSendMail, Me.btnSendSMS, Me.btnSendWhatsApp, Me.btnPrintReceipt, Me.btnReturn})
        Me.btnSend.SubItemsExpandWidth = 15
        Me.btnSend.Text = "   Send"
        '
        'btnSendMail
        '
        Me.btnSendMail.Image = CType(resources.GetObject("btnSendMail.Image"), System.Drawing.Image)
        Me.btnSendMail.Name = "btnSendMail"
        Me.btnSendMail.Text = " EMail"
        '
        'btnSendSMS
        '
        Me.btnSendSMS.Image = CType(resources.GetObject("btnSendSMS.Image"), System.Drawing.Image)
        Me.btnSendSMS.Name = "btnSendSMS"
        Me.btnSendSMS.Text = "  SMS"
        '
        'btnSendWhatsApp
        '
        Me.btnSendWhatsApp.Image = CType(resources.GetObject("btnSendWhatsApp.Image"), System.Drawing.Image)
        Me.btnSendWhatsApp.Name = "btnSendWhatsApp"
        Me.btnSendWhatsApp.Text = "   WhatsApp"
        '
        'btnPrintReceipt
        '
        Me.btnPrintReceipt.Image = CType(resources.GetObject("btnPrintReceipt.Image"), System.Drawing.Image)
        Me.btnPrintReceipt.Name = "btnPrintReceipt"
        Me.btnPrintReceipt.Text = "  Print Receipt"
        '
        'btnReturn
        '
        Me.btnReturn.Image = CType(resources.GetObject("btnReturn.Image"), System.Drawing.Image)
        Me.btnReturn.Name = "btnReturn"
        Me.btnReturn.Text = "Sales" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Return"
        '
        'btnCloud
        '
        Me.btnCloud.BeginGroup = True
        Me.btnCloud.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCloud.Image = CType(resources.GetObject("btnCloud.Image"), System.Drawing.Image)
        Me.btnCloud.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnCloud.Name = "btnCloud"
        Me.btnCloud.PersonalizedMenus = DevComponents.DotNetBar.ePersonalizedMenus.Both
        Me.btnCloud.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnFullCloudBackUp, Me.btnFullCloudRestore})
        Me.btnCloud.SubItemsExpandWidth = 15
        Me.btnCloud.Text = "  Cloud"
        '
        'btnFullCloudBackUp
        '
        Me.btnFullCloudBackUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFullCloudBackUp.Image = CType(resources.GetObject("btnFullCloudBackUp.Image"), System.Drawing.Image)
        Me.btnFullCloudBackUp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnFullCloudBackUp.Name = "btnFullCloudBackUp"
        Me.btnFullCloudBackUp.Text = "BackUp"
        '
        'btnFullCloudRestore
        '
        Me.btnFullCloudRestore.Enabled = False
        Me.btnFullCloudRestore.Image = CType(resources.GetObject("btnFullCloudRestore.Image"), System.Drawing.Image)
        Me.btnFullCloudRestore.Name = "btnFullCloudRestore"
        Me.btnFullCloudRestore.Text = "Restore"
        '
        'btnShowDesign
        '
        Me.btnShowDesign.BeginGroup = True
        Me.btnShowDesign.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShowDesign.Image = CType(resources.GetObject("btnShowDesign.Image"), System.Drawing.Image)
        Me.btnShowDesign.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnShowDesign.Name = "btnShowDesign"
        Me.btnShowDesign.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAccessCtrl, Me.saveRMenu})
        Me.btnShowDesign.SubItemsExpandWidth = 16
        Me.btnShowDesign.Text = "Show Report" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Design"
        Me.btnShowDesign.Visible = False
        '
        'btnAccessCtrl
        '
        Me.btnAccessCtrl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAccessCtrl.Image = CType(resources.GetObject("btnAccessCtrl.Image"), System.Drawing.Image)
        Me.btnAccessCtrl.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnAccessCtrl.Name = "btnAccessCtrl"
        Me.btnAccessCtrl.Text = "   Access"
        '
        'saveRMenu
        '
        Me.saveRMenu.Image = CType(resources.GetObject("saveRMenu.Image"), System.Drawing.Image)
        Me.saveRMenu.Name = "saveRMenu"
        Me.saveRMenu.Text = "Save Font"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "   Exit"
        '
        'pnlMain
        '
        Me.pnlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMain.Controls.Add(Me.pnlTop)
        Me.pnlMain.Controls.Add(Me.chkPaid)
        Me.pnlMain.Controls.Add(Me.DataGridsm)
        Me.pnlMain.Controls.Add(Me.btnSearchNumber)
        Me.pnlMain.Controls.Add(Me.lblSearch)
        Me.pnlMain.Controls.Add(Me.txtMobileNum)
        Me.pnlMain.Controls.Add(Me.txtSearch)
        Me.pnlMain.Controls.Add(Me.lblRecordCount)
        Me.pnlMain.Controls.Add(Me.lblInfo)
        Me.pnlMain.Controls.Add(Me.LabelX1)
        Me.pnlMain.Controls.Add(Me.chkSearchProduct)
        Me.pnlMain.Controls.Add(Me.ChkGroupMode)
        Me.pnlMain.Controls.Add(Me.pnlProgress)
        Me.pnlMain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlMain.Location = New System.Drawing.Point(71, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(1024, 678)
        Me.pnlMain.TabIndex = 1
        Me.pnlMain.TabStop = False
        Me.pnlMain.Text = ""
        '
        'pnlTop
        '
        Me.pnlTop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTop.Controls.Add(Me.btnFilter)
        Me.pnlTop.Controls.Add(Me.dtFrom)
        Me.pnlTop.Controls.Add(Me.lblFrom)
        Me.pnlTop.Controls.Add(Me.dtTo)
        Me.pnlTop.Controls.Add(Me.lblTo)
        Me.pnlTop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.pnlTop.Location = New System.Drawing.Point(700, 6)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(318, 68)
        Me.pnlTop.TabIndex = 4
        Me.pnlTop.TabStop = False
        Me.pnlTop.Text = ""
        '
        'btnFilter
        '
        Me.btnFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFilter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFilter.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilter.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnFilter.Image = CType(resources.GetObject("btnFilter.Image"), System.Drawing.Image)
        Me.btnFilter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFilter.Location = New System.Drawing.Point(232, 22)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(80, 28)
        Me.btnFilter.TabIndex = 4
        Me.btnFilter.Text = "Search"
        Me.btnFilter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'dtFrom
        '
        Me.dtFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtFrom.Location = New System.Drawing.Point(44, 14)
        Me.dtFrom.Name = "dtFrom"
        Me.dtFrom.Size = New System.Drawing.Size(132, 21)
        Me.dtFrom.TabIndex = 1
        '
        'lblFrom
        '
        Me.lblFrom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblFrom.ForeColor = System.Drawing.Color.Black
        Me.lblFrom.Location = New System.Drawing.Point(8, 18)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(31, 13)
        Me.lblFrom.TabIndex = 0
        Me.lblFrom.Text = "From"
        '
        'dtTo
        '
        Me.dtTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtTo.Location = New System.Drawing.Point(44, 40)
        Me.dtTo.Name = "dtTo"
        Me.dtTo.Size = New System.Drawing.Size(132, 21)
        Me.dtTo.TabIndex = 2
        '
        'lblTo
        '
        Me.lblTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTo.AutoSize = True
        Me.lblTo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblTo.ForeColor = System.Drawing.Color.Black
        Me.lblTo.Location = New System.Drawing.Point(20, 44)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(20, 13)
        Me.lblTo.TabIndex = 3
        Me.lblTo.Text = "To"
        '
        'chkPaid
        '
        Me.chkPaid.AutoSize = True
        Me.chkPaid.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.chkPaid.Location = New System.Drawing.Point(620, 24)
        Me.chkPaid.Name = "chkPaid"
        Me.chkPaid.Size = New System.Drawing.Size(50, 17)
        Me.chkPaid.TabIndex = 3
        Me.chkPaid.Text = "Paid"
        Me.chkPaid.UseVisualStyleBackColor = True
        '
        'DataGridsm
        '
        Me.DataGridsm.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridsm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.DataGridsm.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.DataGridsm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        GridLevelNode2.RelationName = "Level1"
        Me.DataGridsm.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.DataGridsm.Location = New System.Drawing.Point(4, 80)
        Me.DataGridsm.MainView = Me.dgv
        Me.DataGridsm.Name = "DataGridsm"
        Me.DataGridsm.Size = New System.Drawing.Size(1016, 592)
        Me.DataGridsm.TabIndex = 902
        Me.DataGridsm.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dgv})
        '
        'dgv
        '
        Me.dgv.Appearance.FooterPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dgv.Appearance.FooterPanel.Options.UseFont = True
        Me.dgv.Appearance.GroupPanel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.dgv.Appearance.GroupPanel.Options.UseFont = True
        Me.dgv.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dgv.Appearance.HeaderPanel.Options.UseFont = True
        Me.dgv.Appearance.Row.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dgv.Appearance.Row.Options.UseFont = True
        Me.dgv.Appearance.SelectedRow.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.dgv.Appearance.SelectedRow.Options.UseFont = True
        Me.dgv.FixedLineWidth = 3
        Me.dgv.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.dgv.GridControl = Me.DataGridsm
        Me.dgv.Name = "dgv"
        Me.dgv.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.dgv.OptionsBehavior.AllowIncrementalSearch = True
        Me.dgv.OptionsSelection.MultiSelect = True
        Me.dgv.OptionsView.ShowAutoFilterRow = True
        Me.dgv.OptionsView.ShowFooter = True
        Me.dgv.OptionsView.ShowGroupPanel = False
        Me.dgv.OptionsView.ShowIndicator = False
        Me.dgv.RowHeight = 25
        '
        'btnSearchNumber
        '
        Me.btnSearchNumber.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchNumber.Image = CType(resources.GetObject("btnSearchNumber.Image"), System.Drawing.Image)
        Me.btnSearchNumber.Location = New System.Drawing.Point(590, 36)
        Me.btnSearchNumber.Name = "btnSearchNumber"
        Me.btnSearchNumber.Size = New System.Drawing.Size(18, 18)
        Me.btnSearchNumber.TabIndex = 510
        Me.btnSearchNumber.UseVisualStyleBackColor = False
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblSearch.Location = New System.Drawing.Point(4, 22)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(105, 13)
        Me.lblSearch.TabIndex = 403
        Me.lblSearch.Text = "Search For Number"
        '
        'txtMobileNum
        '
        Me.txtMobileNum.AutoSize = True
        Me.txtMobileNum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtMobileNum.ForeColor = System.Drawing.Color.Black
        Me.txtMobileNum.Location = New System.Drawing.Point(10, 12)
        Me.txtMobileNum.Name = "txtMobileNum"
        Me.txtMobileNum.Size = New System.Drawing.Size(89, 19)
        Me.txtMobileNum.TabIndex = 406
        Me.txtMobileNum.Text = "Search"
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(4, 36)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(583, 21)
        Me.txtSearch.TabIndex = 1
        '
        'lblRecordCount
        '
        Me.lblRecordCount.AutoSize = True
        Me.lblRecordCount.Location = New System.Drawing.Point(4, 62)
        Me.lblRecordCount.Name = "lblRecordCount"
        Me.lblRecordCount.TabIndex = 511
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(120, 62)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.TabIndex = 512
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(240, 58)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(200, 20)
        Me.LabelX1.TabIndex = 513
        '
        'chkSearchProduct
        '
        Me.chkSearchProduct.AutoSize = True
        Me.chkSearchProduct.Location = New System.Drawing.Point(620, 44)
        Me.chkSearchProduct.Name = "chkSearchProduct"
        Me.chkSearchProduct.TabIndex = 514
        Me.chkSearchProduct.UseVisualStyleBackColor = True
        '
        'ChkGroupMode
        '
        Me.ChkGroupMode.AutoSize = True
        Me.ChkGroupMode.Location = New System.Drawing.Point(620, 60)
        Me.ChkGroupMode.Name = "ChkGroupMode"
        Me.ChkGroupMode.TabIndex = 515
        Me.ChkGroupMode.UseVisualStyleBackColor = True
        '
        'pnlProgress
        '
        Me.pnlProgress.Location = New System.Drawing.Point(450, 58)
        Me.pnlProgress.Name = "pnlProgress"
        Me.pnlProgress.Size = New System.Drawing.Size(160, 20)
        Me.pnlProgress.TabIndex = 516
        Me.pnlProgress.Visible = False
        '
        'frmInvoiceMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1095, 704)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.tlbMain)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmInvoiceMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BillXPress"
        '
        'The load code binds the list's grid under this name
        '
        Me.InvoiceGrid = Me.DataGridsm
        Me.tlbMain.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.DataGridsm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
