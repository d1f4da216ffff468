Partial Class frmSupplier
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents ContactGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents IsActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents FileMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NewItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RefreshItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExitItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ReportItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseItem As DevComponents.DotNetBar.ButtonItem
End Class
Partial Class frmSupplier
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MetroToolbar1 = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.itemAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.itemEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemSave = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemSelect = New DevComponents.DotNetBar.ButtonItem()
        Me.itemDisplay = New DevComponents.DotNetBar.ButtonItem()
        Me.btnItemGroupSale = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFirst = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrevious = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNext = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLast = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.itemExport = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemClose = New DevComponents.DotNetBar.ButtonItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtSupplierID = New System.Windows.Forms.TextBox()
        Me.txtSupplierName = New System.Windows.Forms.TextBox()
        Me.txtContactPerson = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtAmphur = New System.Windows.Forms.TextBox()
        Me.cmbProvince = New System.Windows.Forms.ComboBox()
        Me.txtPostCode = New System.Windows.Forms.TextBox()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtFacsimile = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtCusDiscount = New System.Windows.Forms.TextBox()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.btnProvince = New System.Windows.Forms.Button()
        Me.dgvData = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MetroToolbar1
        '
        Me.MetroToolbar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MetroToolbar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemAdd, Me.itemEdit, Me.ItemSave, Me.ItemSelect, Me.itemDisplay, Me.btnItemGroupSale, Me.btnFirst, Me.btnPrevious, Me.btnNext, Me.btnLast, Me.ItemPrint, Me.itemExport, Me.ItemClose})
        Me.MetroToolbar1.Location = New System.Drawing.Point(0, 0)
        Me.MetroToolbar1.Name = "MetroToolbar1"
        Me.MetroToolbar1.Size = New System.Drawing.Size(1000, 36)
        '
        'itemAdd
        '
        Me.itemAdd.Name = "itemAdd"
        Me.itemAdd.Text = "Add"
        '
        'itemEdit
        '
        Me.itemEdit.Name = "itemEdit"
        Me.itemEdit.Text = "Edit"
        '
        'ItemSave
        '
        Me.ItemSave.Name = "ItemSave"
        Me.ItemSave.Text = "Save"
        '
        'ItemSelect
        '
        Me.ItemSelect.Name = "ItemSelect"
        Me.ItemSelect.Text = "Select"
        '
        'itemDisplay
        '
        Me.itemDisplay.Name = "itemDisplay"
        Me.itemDisplay.Text = "Display"
        '
        'btnItemGroupSale
        '
        Me.btnItemGroupSale.Name = "btnItemGroupSale"
        Me.btnItemGroupSale.Text = "Group"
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
        '
        'btnLast
        '
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Text = "Last"
        '
        'ItemPrint
        '
        Me.ItemPrint.Name = "ItemPrint"
        Me.ItemPrint.Text = "Print"
        '
        'itemExport
        '
        Me.itemExport.Name = "itemExport"
        Me.itemExport.Text = "Export"
        '
        'ItemClose
        '
        Me.ItemClose.Name = "ItemClose"
        Me.ItemClose.Text = "Close"
        '
        'GroupBox1
        '
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Controls.Add(Me.txtSupplierID)
        Me.GroupBox1.Controls.Add(Me.txtSupplierName)
        Me.GroupBox1.Controls.Add(Me.txtContactPerson)
        Me.GroupBox1.Controls.Add(Me.txtAddress)
        Me.GroupBox1.Controls.Add(Me.txtAmphur)
        Me.GroupBox1.Controls.Add(Me.cmbProvince)
        Me.GroupBox1.Controls.Add(Me.txtPostCode)
        Me.GroupBox1.Controls.Add(Me.txtTelephone)
        Me.GroupBox1.Controls.Add(Me.txtMobile)
        Me.GroupBox1.Controls.Add(Me.txtFacsimile)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Me.txtCusDiscount)
        Me.GroupBox1.Controls.Add(Me.dtpDate)
        Me.GroupBox1.Controls.Add(Me.btnProvince)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 560)
        '
        'txtSupplierID
        '
        Me.txtSupplierID.Location = New System.Drawing.Point(12, 24)
        Me.txtSupplierID.Name = "txtSupplierID"
        Me.txtSupplierID.Size = New System.Drawing.Size(270, 24)
        '
        'txtSupplierName
        '
        Me.txtSupplierName.Location = New System.Drawing.Point(12, 58)
        Me.txtSupplierName.Name = "txtSupplierName"
        Me.txtSupplierName.Size = New System.Drawing.Size(270, 24)
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Location = New System.Drawing.Point(12, 92)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Size = New System.Drawing.Size(270, 24)
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(12, 126)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(270, 24)
        '
        'txtAmphur
        '
        Me.txtAmphur.Location = New System.Drawing.Point(12, 160)
        Me.txtAmphur.Name = "txtAmphur"
        Me.txtAmphur.Size = New System.Drawing.Size(270, 24)
        '
        'cmbProvince
        '
        Me.cmbProvince.Location = New System.Drawing.Point(12, 194)
        Me.cmbProvince.Name = "cmbProvince"
        Me.cmbProvince.Size = New System.Drawing.Size(230, 24)
        '
        'btnProvince
        '
        Me.btnProvince.Location = New System.Drawing.Point(248, 194)
        Me.btnProvince.Name = "btnProvince"
        Me.btnProvince.Size = New System.Drawing.Size(34, 24)
        Me.btnProvince.Text = "..."
        '
        'txtPostCode
        '
        Me.txtPostCode.Location = New System.Drawing.Point(12, 228)
        Me.txtPostCode.Name = "txtPostCode"
        Me.txtPostCode.Size = New System.Drawing.Size(270, 24)
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(12, 262)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(270, 24)
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(12, 296)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(270, 24)
        '
        'txtFacsimile
        '
        Me.txtFacsimile.Location = New System.Drawing.Point(12, 330)
        Me.txtFacsimile.Name = "txtFacsimile"
        Me.txtFacsimile.Size = New System.Drawing.Size(270, 24)
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(12, 364)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(270, 24)
        '
        'txtCusDiscount
        '
        Me.txtCusDiscount.Location = New System.Drawing.Point(12, 398)
        Me.txtCusDiscount.Name = "txtCusDiscount"
        Me.txtCusDiscount.Size = New System.Drawing.Size(270, 24)
        '
        'dtpDate
        '
        Me.dtpDate.Location = New System.Drawing.Point(12, 432)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(270, 24)
        '
        'dgvData
        '
        Me.dgvData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvData.MainView = Me.GridView1
        Me.dgvData.Name = "dgvData"
        Me.dgvData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.dgvData
        Me.GridView1.Name = "GridView1"
        '
        'frmSupplier
        '
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.dgvData)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MetroToolbar1)
        Me.KeyPreview = True
        Me.Name = "frmSupplier"
        Me.Text = "Supplier"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents btnFirst As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrevious As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNext As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLast As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
End Class
