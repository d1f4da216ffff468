Partial Class frmManageDetail
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmManageDetail))
        Me.p1 = New System.Windows.Forms.Panel()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.dgc1 = New System.Windows.Forms.DataGridView()
        Me.mtb1 = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.btnInsert = New DevComponents.DotNetBar.ButtonItem()
        Me.btnEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlParentTitle = New System.Windows.Forms.Label()
        Me.p1.SuspendLayout()
        CType(Me.dgc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'p1
        '
        Me.p1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p1.Controls.Add(Me.btnUpdate)
        Me.p1.Controls.Add(Me.txtDescription)
        Me.p1.Controls.Add(Me.lblDescription)
        Me.p1.Controls.Add(Me.lblHeader)
        Me.p1.Controls.Add(Me.lblTitle)
        Me.p1.Controls.Add(Me.txtCode)
        Me.p1.Controls.Add(Me.dgc1)
        Me.p1.Location = New System.Drawing.Point(8, 64)
        Me.p1.Name = "p1"
        Me.p1.Size = New System.Drawing.Size(492, 186)
        Me.p1.TabIndex = 5
        '
        'btnUpdate
        '
        Me.btnUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdate.Image = CType(resources.GetObject("btnUpdate.Image"), System.Drawing.Image)
        Me.btnUpdate.Location = New System.Drawing.Point(433, 153)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(47, 28)
        Me.btnUpdate.TabIndex = 13
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(112, 107)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(368, 23)
        Me.txtDescription.TabIndex = 12
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Location = New System.Drawing.Point(9, 110)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(97, 13)
        Me.lblDescription.TabIndex = 11
        Me.lblDescription.Text = "Description:"
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(9, 54)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(470, 19)
        Me.lblHeader.TabIndex = 10
        Me.lblHeader.Text = "New Product Brand"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(9, 30)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(471, 13)
        Me.lblTitle.TabIndex = 5
        Me.lblTitle.Text = "Product Brand New"
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(112, 81)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(368, 23)
        Me.txtCode.TabIndex = 3
        '
        'dgc1
        '
        Me.dgc1.AllowUserToAddRows = False
        Me.dgc1.AllowUserToDeleteRows = False
        Me.dgc1.AllowUserToResizeRows = False
        Me.dgc1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgc1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgc1.Location = New System.Drawing.Point(2, 49)
        Me.dgc1.Name = "dgc1"
        Me.dgc1.ReadOnly = True
        Me.dgc1.RowHeadersVisible = False
        Me.dgc1.RowTemplate.Height = 24
        Me.dgc1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgc1.Size = New System.Drawing.Size(508, 348)
        Me.dgc1.TabIndex = 4
        '
        'mtb1
        '
        Me.mtb1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.mtb1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.ExtraRound
        Me.mtb1.CanCustomize = False
        Me.mtb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.mtb1.Dock = System.Windows.Forms.DockStyle.Top
        Me.mtb1.DragDropSupport = True
        Me.mtb1.Expanded = True
        Me.mtb1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mtb1.ForeColor = System.Drawing.Color.Black
        Me.mtb1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnInsert, Me.btnEdit, Me.btnDelete, Me.btnSave, Me.btnCancel, Me.btnExit})
        Me.mtb1.LicenseKey = "LICENSE-KEY-PLACEHOLDER"
        Me.mtb1.Location = New System.Drawing.Point(0, 0)
        Me.mtb1.Name = "mtb1"
        Me.mtb1.Size = New System.Drawing.Size(512, 46)
        Me.mtb1.TabIndex = 3
        '
        'btnInsert
        '
        Me.btnInsert.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnInsert.Image = CType(resources.GetObject("btnInsert.Image"), System.Drawing.Image)
        Me.btnInsert.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Text = "Add New"
        '
        'btnEdit
        '
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Text = "Edit"
        '
        'btnDelete
        '
        Me.btnDelete.BeginGroup = True
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Text = "Delete"
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Text = "Cancel"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "Exit"
        '
        'pnlParentTitle
        '
        Me.pnlParentTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlParentTitle.AutoSize = True
        Me.pnlParentTitle.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlParentTitle.ForeColor = System.Drawing.Color.DimGray
        Me.pnlParentTitle.Location = New System.Drawing.Point(13, 51)
        Me.pnlParentTitle.Name = "pnlParentTitle"
        Me.pnlParentTitle.Size = New System.Drawing.Size(383, 21)
        Me.pnlParentTitle.TabIndex = 11
        Me.pnlParentTitle.Text = "Product Brand"
        '
        'frmManageDetail
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(512, 400)
        Me.Controls.Add(Me.pnlParentTitle)
        Me.Controls.Add(Me.mtb1)
        Me.Controls.Add(Me.p1)
        Me.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(512, 400)
        Me.Name = "frmManageDetail"
        Me.Text = "Products Brand"
        Me.p1.ResumeLayout(False)
        Me.p1.PerformLayout()
        CType(Me.dgc1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

        ' The search box under the name that the window's search handler reads.
        Me.SearchTextBox = Me.txtCode
    End Sub

    Friend WithEvents p1 As System.Windows.Forms.Panel
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents dgc1 As System.Windows.Forms.DataGridView
    Friend WithEvents mtb1 As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents btnInsert As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents pnlParentTitle As System.Windows.Forms.Label
End Class
