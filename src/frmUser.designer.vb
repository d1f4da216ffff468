Partial Class frmUser
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gpNewUser = New System.Windows.Forms.GroupBox()
        Me.chkEnable = New System.Windows.Forms.CheckBox()
        Me.lblUserCaption = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtConfirmPassword = New System.Windows.Forms.TextBox()
        Me.txtNewPassword = New System.Windows.Forms.TextBox()
        Me.lblConfirmPassword = New System.Windows.Forms.Label()
        Me.lblNewPassword = New System.Windows.Forms.Label()
        Me.gpPrivilege = New System.Windows.Forms.GroupBox()
        Me.grdPrivilege = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.btnCheckAll = New System.Windows.Forms.Button()
        Me.lblSaveUserAdesc = New System.Windows.Forms.Label()
        Me.lblSaveUserA = New System.Windows.Forms.Label()
        Me.lblEditUserA = New System.Windows.Forms.Label()
        Me.txtUserId = New System.Windows.Forms.TextBox()
        Me.ToolStrip = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.btnNew = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnEnable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDisable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRemove = New DevComponents.DotNetBar.ButtonItem()
        Me.btnEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrintPreview = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrintDirect = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAddUser = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAddUserItem = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSettings = New DevComponents.DotNetBar.ButtonItem()
        Me.btnUserSettings = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrivilegeSettings = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.itemAbort = New DevComponents.DotNetBar.ButtonItem()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtCompleteName = New System.Windows.Forms.TextBox()
        Me.chkXNew = New System.Windows.Forms.CheckBox()
        Me.chkCashInOnly = New System.Windows.Forms.CheckBox()
        Me.chkAdmin = New System.Windows.Forms.CheckBox()
        Me.rbView = New System.Windows.Forms.RadioButton()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.lblSelect = New System.Windows.Forms.Label()
        Me.ssRecord = New System.Windows.Forms.StatusStrip()
        Me.gpNewUser.SuspendLayout()
        Me.gpPrivilege.SuspendLayout()
        CType(Me.grdPrivilege, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpNewUser
        '
        Me.gpNewUser.AccessibleName = "New User"
        Me.gpNewUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpNewUser.Controls.Add(Me.chkEnable)
        Me.gpNewUser.Controls.Add(Me.lblUserCaption)
        Me.gpNewUser.Controls.Add(Me.lblUserName)
        Me.gpNewUser.Controls.Add(Me.txtUserName)
        Me.gpNewUser.Controls.Add(Me.txtConfirmPassword)
        Me.gpNewUser.Controls.Add(Me.txtNewPassword)
        Me.gpNewUser.Controls.Add(Me.lblConfirmPassword)
        Me.gpNewUser.Controls.Add(Me.lblNewPassword)
        Me.gpNewUser.Controls.Add(Me.txtPassword)
        Me.gpNewUser.Controls.Add(Me.txtCompleteName)
        Me.gpNewUser.Controls.Add(Me.chkXNew)
        Me.gpNewUser.Controls.Add(Me.chkCashInOnly)
        Me.gpNewUser.Controls.Add(Me.chkAdmin)
        Me.gpNewUser.Controls.Add(Me.rbView)
        Me.gpNewUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gpNewUser.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpNewUser.Location = New System.Drawing.Point(8, 42)
        Me.gpNewUser.Name = "gpNewUser"
        Me.gpNewUser.Size = New System.Drawing.Size(513, 252)
        Me.gpNewUser.TabIndex = 5
        Me.gpNewUser.TabStop = False
        Me.gpNewUser.Text = "New Cashier"
        '
        'chkEnable
        '
        Me.chkEnable.AutoSize = True
        Me.chkEnable.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnable.Location = New System.Drawing.Point(138, 207)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.Size = New System.Drawing.Size(65, 22)
        Me.chkEnable.TabIndex = 14
        Me.chkEnable.Text = "Enable"
        Me.chkEnable.UseVisualStyleBackColor = True
        '
        'lblUserCaption
        '
        Me.lblUserCaption.AutoSize = True
        Me.lblUserCaption.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserCaption.ForeColor = System.Drawing.Color.Black
        Me.lblUserCaption.Location = New System.Drawing.Point(139, 119)
        Me.lblUserCaption.Name = "lblUserCaption"
        Me.lblUserCaption.Size = New System.Drawing.Size(35, 18)
        Me.lblUserCaption.TabIndex = 13
        Me.lblUserCaption.Text = ":User"
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.ForeColor = System.Drawing.Color.Black
        Me.lblUserName.Location = New System.Drawing.Point(50, 119)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(83, 18)
        Me.lblUserName.TabIndex = 12
        Me.lblUserName.Text = "User Name"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(180, 114)
        Me.txtUserName.MaxLength = 50
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(305, 26)
        Me.txtUserName.TabIndex = 9
        '
        'txtConfirmPassword
        '
        Me.txtConfirmPassword.Location = New System.Drawing.Point(180, 181)
        Me.txtConfirmPassword.MaxLength = 50
        Me.txtConfirmPassword.Name = "txtConfirmPassword"
        Me.txtConfirmPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirmPassword.Size = New System.Drawing.Size(126, 26)
        Me.txtConfirmPassword.TabIndex = 11
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Location = New System.Drawing.Point(180, 149)
        Me.txtNewPassword.MaxLength = 50
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(126, 26)
        Me.txtNewPassword.TabIndex = 10
        '
        'lblConfirmPassword
        '
        Me.lblConfirmPassword.AutoSize = True
        Me.lblConfirmPassword.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConfirmPassword.ForeColor = System.Drawing.Color.Black
        Me.lblConfirmPassword.Location = New System.Drawing.Point(49, 186)
        Me.lblConfirmPassword.Name = "lblConfirmPassword"
        Me.lblConfirmPassword.Size = New System.Drawing.Size(121, 18)
        Me.lblConfirmPassword.TabIndex = 8
        Me.lblConfirmPassword.Text = "Confirm Password"
        '
        'lblNewPassword
        '
        Me.lblNewPassword.AutoSize = True
        Me.lblNewPassword.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewPassword.ForeColor = System.Drawing.Color.Black
        Me.lblNewPassword.Location = New System.Drawing.Point(77, 154)
        Me.lblNewPassword.Name = "lblNewPassword"
        Me.lblNewPassword.Size = New System.Drawing.Size(93, 18)
        Me.lblNewPassword.TabIndex = 6
        Me.lblNewPassword.Text = "New Password"
        '
        'gpPrivilege
        '
        Me.gpPrivilege.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gpPrivilege.Controls.Add(Me.grdPrivilege)
        Me.gpPrivilege.Controls.Add(Me.btnCheckAll)
        Me.gpPrivilege.Controls.Add(Me.lblSaveUserAdesc)
        Me.gpPrivilege.Controls.Add(Me.lblSaveUserA)
        Me.gpPrivilege.Controls.Add(Me.lblEditUserA)
        Me.gpPrivilege.Controls.Add(Me.txtUserId)
        Me.gpPrivilege.Controls.Add(Me.txtSearch)
        Me.gpPrivilege.Controls.Add(Me.btnRefresh)
        Me.gpPrivilege.Controls.Add(Me.lblRecordCount)
        Me.gpPrivilege.Controls.Add(Me.lblSelect)
        Me.gpPrivilege.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpPrivilege.Location = New System.Drawing.Point(8, 301)
        Me.gpPrivilege.Name = "gpPrivilege"
        Me.gpPrivilege.Size = New System.Drawing.Size(7244, 873)
        Me.gpPrivilege.TabIndex = 6
        Me.gpPrivilege.TabStop = False
        Me.gpPrivilege.Text = "User Privilege"
        '
        'grdPrivilege
        '
        Me.grdPrivilege.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPrivilege.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPrivilege.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdPrivilege.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPrivilege.DefaultCellStyle = DataGridViewCellStyle5
        Me.grdPrivilege.EnableHeadersVisualStyles = False
        Me.grdPrivilege.GridColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.grdPrivilege.Location = New System.Drawing.Point(8, 51)
        Me.grdPrivilege.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grdPrivilege.Name = "grdPrivilege"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPrivilege.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grdPrivilege.Size = New System.Drawing.Size(7226, 816)
        Me.grdPrivilege.TabIndex = 1
        '
        'btnCheckAll
        '
        Me.btnCheckAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCheckAll.Location = New System.Drawing.Point(2121, 9)
        Me.btnCheckAll.Name = "btnCheckAll"
        Me.btnCheckAll.Size = New System.Drawing.Size(91, 31)
        Me.btnCheckAll.TabIndex = 0
        Me.btnCheckAll.UseVisualStyleBackColor = False
        '
        'lblSaveUserAdesc
        '
        Me.lblSaveUserAdesc.AutoSize = True
        Me.lblSaveUserAdesc.Font = New System.Drawing.Font("Segoe UI Semilight", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaveUserAdesc.Location = New System.Drawing.Point(31, 38)
        Me.lblSaveUserAdesc.Name = "lblSaveUserAdesc"
        Me.lblSaveUserAdesc.Size = New System.Drawing.Size(237, 31)
        Me.lblSaveUserAdesc.TabIndex = 5
        Me.lblSaveUserAdesc.Text = "Save New User to Database."
        '
        'lblSaveUserA
        '
        Me.lblSaveUserA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSaveUserA.AutoSize = True
        Me.lblSaveUserA.Font = New System.Drawing.Font("Segoe UI Semilight", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaveUserA.ForeColor = System.Drawing.Color.DimGray
        Me.lblSaveUserA.Location = New System.Drawing.Point(3, 35)
        Me.lblSaveUserA.Name = "lblSaveUserA"
        Me.lblSaveUserA.Size = New System.Drawing.Size(164, 18)
        Me.lblSaveUserA.TabIndex = 4
        Me.lblSaveUserA.Text = "Add New User Account"
        '
        'lblEditUserA
        '
        Me.lblEditUserA.AutoSize = True
        Me.lblEditUserA.Font = New System.Drawing.Font("Segoe UI Semilight", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEditUserA.ForeColor = System.Drawing.Color.Black
        Me.lblEditUserA.Location = New System.Drawing.Point(133, 35)
        Me.lblEditUserA.Name = "lblEditUserA"
        Me.lblEditUserA.Size = New System.Drawing.Size(0, 18)
        Me.lblEditUserA.TabIndex = 1
        Me.lblEditUserA.Text = "Edit User Account"
        '
        'txtUserId
        '
        Me.txtUserId.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserId.Location = New System.Drawing.Point(64, 80)
        Me.txtUserId.Name = "txtUserId"
        Me.txtUserId.Size = New System.Drawing.Size(0, 29)
        Me.txtUserId.TabIndex = 8
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(180, 24)
        Me.txtPassword.MaxLength = 50
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(126, 26)
        '
        'txtCompleteName
        '
        Me.txtCompleteName.Location = New System.Drawing.Point(180, 56)
        Me.txtCompleteName.MaxLength = 50
        Me.txtCompleteName.Name = "txtCompleteName"
        Me.txtCompleteName.Size = New System.Drawing.Size(305, 26)
        '
        'chkXNew
        '
        Me.chkXNew.AutoSize = True
        Me.chkXNew.Location = New System.Drawing.Point(320, 24)
        Me.chkXNew.Name = "chkXNew"
        '
        'chkCashInOnly
        '
        Me.chkCashInOnly.AutoSize = True
        Me.chkCashInOnly.Location = New System.Drawing.Point(320, 207)
        Me.chkCashInOnly.Name = "chkCashInOnly"
        '
        'chkAdmin
        '
        Me.chkAdmin.AutoSize = True
        Me.chkAdmin.Location = New System.Drawing.Point(215, 207)
        Me.chkAdmin.Name = "chkAdmin"
        Me.chkAdmin.Text = "Admin"
        '
        'rbView
        '
        Me.rbView.AutoSize = True
        Me.rbView.Location = New System.Drawing.Point(20, 207)
        Me.rbView.Name = "rbView"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(300, 9)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(200, 29)
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(510, 9)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(91, 31)
        '
        'lblRecordCount
        '
        Me.lblRecordCount.AutoSize = True
        Me.lblRecordCount.Location = New System.Drawing.Point(620, 14)
        Me.lblRecordCount.Name = "lblRecordCount"
        '
        'lblSelect
        '
        Me.lblSelect.AutoSize = True
        Me.lblSelect.Location = New System.Drawing.Point(31, 14)
        Me.lblSelect.Name = "lblSelect"
        '
        'ssRecord
        '
        Me.ssRecord.Name = "ssRecord"
        '
        'itemAbort
        '
        Me.itemAbort.Name = "itemAbort"
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ToolStrip.ContainerControlProcessDialogKey = True
        Me.ToolStrip.Controls.Add(Me.lblTitle)
        Me.ToolStrip.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStrip.DragDropSupport = True
        Me.ToolStrip.Expanded = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI Semilight", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ForeColor = System.Drawing.Color.Black
        Me.ToolStrip.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnNew, Me.btnSave, Me.btnEnable, Me.btnDisable, Me.btnRemove, Me.btnEdit, Me.btnPrint, Me.btnAddUser, Me.btnSettings, Me.btnExit})
        Me.ToolStrip.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemAbort})
        Me.ToolStrip.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(892, 36)
        Me.ToolStrip.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI Light", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(9, -41)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(157, 112)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "User"
        Me.lblTitle.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnNew
        '
        Me.btnNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNew.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Text = "New"
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "Save User "
        '
        'btnEnable
        '
        Me.btnEnable.BeginGroup = True
        Me.btnEnable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEnable.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.btnEnable.Name = "btnEnable"
        Me.btnEnable.Text = "Enable User"
        '
        'btnDisable
        '
        Me.btnDisable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisable.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.btnDisable.Name = "btnDisable"
        Me.btnDisable.Text = "Disable User"
        '
        'btnRemove
        '
        Me.btnRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemove.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Text = "Remove User"
        '
        'btnEdit
        '
        Me.btnEdit.BeginGroup = True
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Text = "Edit User "
        Me.btnEdit.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.BeginGroup = True
        Me.btnPrint.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPrintPreview, Me.btnPrintDirect})
        Me.btnPrint.SubItemsExpandWidth = 0
        Me.btnPrint.Text = "Print"
        Me.btnPrint.Visible = False
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.btnPrintPreview.Text = "Print Preview"
        '
        'btnPrintDirect
        '
        Me.btnPrintDirect.Name = "btnPrintDirect"
        Me.btnPrintDirect.Text = "Quick Print"
        '
        'btnAddUser
        '
        Me.btnAddUser.BeginGroup = True
        Me.btnAddUser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddUser.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.btnAddUser.Name = "btnAddUser"
        Me.btnAddUser.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAddUserItem})
        Me.btnAddUser.SubItemsExpandWidth = 0
        Me.btnAddUser.Text = "Add User"
        Me.btnAddUser.Visible = False
        '
        'btnAddUserItem
        '
        Me.btnAddUserItem.Name = "btnAddUserItem"
        Me.btnAddUserItem.Text = "Add User Account"
        '
        'btnSettings
        '
        Me.btnSettings.BeginGroup = True
        Me.btnSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSettings.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnUserSettings, Me.btnPrivilegeSettings})
        Me.btnSettings.SubItemsExpandWidth = 0
        Me.btnSettings.Text = "Settings"
        Me.btnSettings.Visible = False
        '
        'btnUserSettings
        '
        Me.btnUserSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUserSettings.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.btnUserSettings.Name = "btnUserSettings"
        Me.btnUserSettings.Text = "User Settings"
        '
        'btnPrivilegeSettings
        '
        Me.btnPrivilegeSettings.Name = "btnPrivilegeSettings"
        Me.btnPrivilegeSettings.Text = "Privilege Settings"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Bottom
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "Exit"
        '
        'frmUser
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(892, 667)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.ssRecord)
        Me.Controls.Add(Me.gpPrivilege)
        Me.Controls.Add(Me.gpNewUser)
        Me.Font = New System.Drawing.Font("Segoe UI Semilight", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cashier"
        Me.gpNewUser.ResumeLayout(False)
        Me.gpNewUser.PerformLayout()
        Me.gpPrivilege.ResumeLayout(False)
        Me.gpPrivilege.PerformLayout()
        CType(Me.grdPrivilege, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpNewUser As System.Windows.Forms.GroupBox
    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox
    Friend WithEvents lblUserCaption As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtConfirmPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblConfirmPassword As System.Windows.Forms.Label
    Friend WithEvents lblNewPassword As System.Windows.Forms.Label
    Friend WithEvents gpPrivilege As System.Windows.Forms.GroupBox
    Friend WithEvents grdPrivilege As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents btnCheckAll As System.Windows.Forms.Button
    Friend WithEvents lblSaveUserAdesc As System.Windows.Forms.Label
    Friend WithEvents lblSaveUserA As System.Windows.Forms.Label
    Friend WithEvents lblEditUserA As System.Windows.Forms.Label
    Friend WithEvents ToolStrip As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnNew As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEnable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDisable As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRemove As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintPreview As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintDirect As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddUser As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAddUserItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSettings As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnUserSettings As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrivilegeSettings As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents chkXNew As System.Windows.Forms.CheckBox
    Friend WithEvents chkCashInOnly As System.Windows.Forms.CheckBox
    Friend WithEvents rbView As System.Windows.Forms.RadioButton
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents ssRecord As System.Windows.Forms.StatusStrip
End Class
