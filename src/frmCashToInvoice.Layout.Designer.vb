Partial Class frmCashToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents chkGroupFooter As System.Windows.Forms.CheckBox
    Friend WithEvents chkDetailFooter As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.MetroToolbar1 = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.btnFindFirst = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFindLast = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btnEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAddByCash = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSplit = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAddBySelectedRows = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAddByOpenOrders = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAttachment = New DevComponents.DotNetBar.ButtonItem()
        Me.btnHistory = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Splits = New DevExpress.XtraGrid.GridControl()
        Me.SplitsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.chkGroupFooter = New System.Windows.Forms.CheckBox()
        Me.chkDetailFooter = New System.Windows.Forms.CheckBox()
        Me.MetroToolbar1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.Splits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitsView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MetroToolbar1
        '
        Me.MetroToolbar1.BackColor = System.Drawing.Color.Transparent
        Me.MetroToolbar1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroToolbar1.ContainerControlProcessDialogKey = True
        Me.MetroToolbar1.Controls.Add(Me.LabelX3)
        Me.MetroToolbar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.MetroToolbar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MetroToolbar1.DragDropSupport = True
        Me.MetroToolbar1.Expanded = True
        Me.MetroToolbar1.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.MetroToolbar1.ForeColor = System.Drawing.Color.Black
        Me.MetroToolbar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnFindFirst, Me.btnFindLast, Me.btnAdd, Me.btnEdit, Me.btnCancel, Me.btnDelete, Me.btnAddByCash, Me.btnSplit, Me.btnSave, Me.btnPrint, Me.btnExit})
        Me.MetroToolbar1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.MetroToolbar1.Location = New System.Drawing.Point(0, 61)
        Me.MetroToolbar1.Name = "MetroToolbar1"
        Me.MetroToolbar1.Size = New System.Drawing.Size(1032, 46)
        Me.MetroToolbar1.TabIndex = 285
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(83, Byte), Integer))
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rectangular
        Me.LabelX3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX3.Font = New System.Drawing.Font("Segoe UI", 19.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(0, 0)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(1032, 52)
        Me.LabelX3.TabIndex = 104
        Me.LabelX3.Text = "قبض"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'btnFindFirst
        '
        Me.btnFindFirst.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFindFirst.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnFindFirst.Name = "btnFindFirst"
        Me.btnFindFirst.Text = "الاول"
        Me.btnFindFirst.Visible = False
        '
        'btnFindLast
        '
        Me.btnFindLast.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFindLast.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnFindLast.Name = "btnFindLast"
        Me.btnFindLast.Text = "الاخير"
        Me.btnFindLast.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.BeginGroup = True
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "جديد"
        Me.btnAdd.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Text = "تعديل"
        Me.btnEdit.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Text = "الغاء التعديل"
        Me.btnCancel.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.BeginGroup = True
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Text = "حذف فاتورة"
        Me.btnDelete.Visible = False
        '
        'btnAddByCash
        '
        Me.btnAddByCash.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddByCash.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnAddByCash.Name = "btnAddByCash"
        Me.btnAddByCash.Text = "اضافة حسب الحركات"
        '
        'btnSplit
        '
        Me.btnSplit.BeginGroup = True
        Me.btnSplit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnSplit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSplit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAddBySelectedRows, Me.btnAddByOpenOrders})
        Me.btnSplit.SubItemsExpandWidth = 14
        Me.btnSplit.Text = "تفكيك"
        '
        'btnAddBySelectedRows
        '
        Me.btnAddBySelectedRows.Name = "btnAddBySelectedRows"
        Me.btnAddBySelectedRows.Text = "Add by selected rows"
        '
        'btnAddByOpenOrders
        '
        Me.btnAddByOpenOrders.Name = "btnAddByOpenOrders"
        Me.btnAddByOpenOrders.Text = "Add by open orders"
        '
        'btnSave
        '
        Me.btnSave.BeginGroup = True
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSave.Name = "btnSave"
        Me.btnSave.SubItemsExpandWidth = 14
        Me.btnSave.Text = "حفظ"
        Me.btnSave.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.BeginGroup = True
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAttachment, Me.btnHistory})
        Me.btnPrint.SubItemsExpandWidth = 14
        Me.btnPrint.Text = "طباعة"
        Me.btnPrint.Visible = False
        '
        'btnAttachment
        '
        Me.btnAttachment.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAttachment.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnAttachment.Name = "btnAttachment"
        Me.btnAttachment.Text = "م.مرفقة"
        '
        'btnHistory
        '
        Me.btnHistory.Name = "btnHistory"
        Me.btnHistory.Text = "سجل العمليات"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "خروج"
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.Splits)
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.txtSearch)
        Me.GroupBox5.Controls.Add(Me.lblRecordCount)
        Me.GroupBox5.Controls.Add(Me.chkGroupFooter)
        Me.GroupBox5.Controls.Add(Me.chkDetailFooter)
        '
        'lblRecordCount
        '
        Me.lblRecordCount.AutoSize = True
        Me.lblRecordCount.Location = New System.Drawing.Point(6, 20)
        Me.lblRecordCount.Name = "lblRecordCount"
        '
        'chkGroupFooter
        '
        Me.chkGroupFooter.AutoSize = True
        Me.chkGroupFooter.Location = New System.Drawing.Point(120, 20)
        Me.chkGroupFooter.Name = "chkGroupFooter"
        Me.chkGroupFooter.Text = "chkGroupFooter"
        '
        'chkDetailFooter
        '
        Me.chkDetailFooter.AutoSize = True
        Me.chkDetailFooter.Location = New System.Drawing.Point(260, 20)
        Me.chkDetailFooter.Name = "chkDetailFooter"
        Me.chkDetailFooter.Text = "chkDetailFooter"
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1032, 79)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "GroupBox5"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.Button4)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(370, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(656, 62)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "GroupBox6"
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.Location = New System.Drawing.Point(366, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 28)
        Me.Button4.TabIndex = 255
        Me.Button4.Text = "بحث"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.UseVisualStyleBackColor = False
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePicker2.Location = New System.Drawing.Point(6, 20)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(105, 26)
        Me.DateTimePicker2.TabIndex = 254
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(115, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(67, 20)
        Me.Label11.TabIndex = 253
        Me.Label11.Text = "من تاريخ"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DateTimePicker1.Location = New System.Drawing.Point(251, 20)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(105, 26)
        Me.DateTimePicker1.TabIndex = 252
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(357, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 20)
        Me.Label4.TabIndex = 251
        Me.Label4.Text = "الى تاريخ"
        '
        'Splits
        '
        Me.Splits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Splits.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Splits.EmbeddedNavigator.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Splits.EmbeddedNavigator.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Splits.EmbeddedNavigator.Appearance.Options.UseBackColor = True
        Me.Splits.EmbeddedNavigator.Appearance.Options.UseForeColor = True
        Me.Splits.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Splits.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        GridLevelNode1.RelationName = "Level1"
        Me.Splits.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.Splits.Location = New System.Drawing.Point(-533, 46)
        Me.Splits.MainView = Me.SplitsView
        Me.Splits.Name = "Splits"
        Me.Splits.Size = New System.Drawing.Size(160, 3)
        Me.Splits.TabIndex = 8
        Me.Splits.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SplitsView})
        '
        'SplitsView
        '
        Me.SplitsView.Appearance.FooterPanel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SplitsView.Appearance.FooterPanel.Options.UseFont = True
        Me.SplitsView.Appearance.GroupPanel.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.SplitsView.Appearance.GroupPanel.Options.UseFont = True
        Me.SplitsView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SplitsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.SplitsView.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SplitsView.Appearance.Row.Options.UseFont = True
        Me.SplitsView.Appearance.ViewCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SplitsView.Appearance.ViewCaption.Options.UseFont = True
        Me.SplitsView.ColumnPanelRowHeight = 30
        Me.SplitsView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SplitsView.GridControl = Me.Splits
        Me.SplitsView.Name = "SplitsView"
        Me.SplitsView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.SplitsView.OptionsBehavior.Editable = False
        Me.SplitsView.OptionsSelection.MultiSelect = True
        Me.SplitsView.OptionsView.ColumnAutoWidth = False
        Me.SplitsView.OptionsView.EnableAppearanceEvenRow = True
        Me.SplitsView.OptionsView.EnableAppearanceOddRow = True
        Me.SplitsView.OptionsView.ShowGroupPanel = False
        Me.SplitsView.RowHeight = 25
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(4, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(-171, 13)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(3, 3)
        Me.Button2.TabIndex = 1
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(33, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(5, 3)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(-36, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(3, 2)
        Me.Label6.TabIndex = 249
        Me.Label6.Text = "بحث"
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.White
        Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.txtSearch.ForeColor = System.Drawing.Color.Black
        Me.txtSearch.Location = New System.Drawing.Point(-300, 15)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(3, 29)
        Me.txtSearch.TabIndex = 0
        '
        'frmCashToInvoice
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1032, 687)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.MetroToolbar1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1048, 726)
        Me.Name = "frmCashToInvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "قبض"
        Me.MetroToolbar1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.Splits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitsView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnFindFirst As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFindLast As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddByCash As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSplit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddBySelectedRows As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddByOpenOrders As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAttachment As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHistory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Splits As DevExpress.XtraGrid.GridControl
    Friend WithEvents SplitsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
