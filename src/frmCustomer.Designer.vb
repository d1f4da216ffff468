Partial Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents ContactGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PhoneLabel2 As System.Windows.Forms.Label
    Friend WithEvents NameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel2 As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents NewItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RefreshItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FilterItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ResetItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ViewItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtNameEnglish As System.Windows.Forms.TextBox
    Friend WithEvents txtAccountNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtNameArab As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail5 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail6 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail7 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail8 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail9 As System.Windows.Forms.TextBox
    Friend WithEvents txtDetail10 As System.Windows.Forms.TextBox
    Friend WithEvents txtPrevBalance As System.Windows.Forms.TextBox
    Friend WithEvents ctlCO_WEBSITE As System.Windows.Forms.TextBox
    Friend WithEvents ctlCO_REG_NO As System.Windows.Forms.TextBox
    Friend WithEvents ctlCO_DESIGNATION As System.Windows.Forms.TextBox
    Friend WithEvents ctlCO_CONTACT_MOBILE As System.Windows.Forms.TextBox
    Friend WithEvents ctlCO_REMARKS As System.Windows.Forms.TextBox
    Friend WithEvents ctlCO_LOGO As System.Windows.Forms.TextBox
    Friend WithEvents ctlCO_ICON As System.Windows.Forms.TextBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents ctlCU_OPENING As System.Windows.Forms.ComboBox
    Friend WithEvents ctlPARENT_CUSTOMER As System.Windows.Forms.ComboBox
    Friend WithEvents chkNewEntry As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnSAVE As System.Windows.Forms.Button
    Friend WithEvents btnSAVE_CLOSE As System.Windows.Forms.Button
    Friend WithEvents btnCANCEL As System.Windows.Forms.Button
    Friend WithEvents btnRESET As System.Windows.Forms.Button
    Friend WithEvents btnMore As System.Windows.Forms.Button
    Friend WithEvents btnDELETE As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdApply As System.Windows.Forms.Button
    Friend WithEvents cmdLastSearch As System.Windows.Forms.Button
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents FINavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents picSearchCUFM As System.Windows.Forms.PictureBox
    Friend WithEvents GridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUnGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditPanel As System.Windows.Forms.FlowLayoutPanel
    ''' <summary>
    ''' The customer group window that frmCustomer_Activated opens: the master list window, which
    ''' the handler sets here just before it shows it.
    ''' </summary>
    Friend frmCustomerGroup As System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.txtCustomerID = New System.Windows.Forms.TextBox()
        Me.chkNewEntry = New System.Windows.Forms.CheckBox()
        Me.txtCustomerName = New System.Windows.Forms.TextBox()
        Me.txtContactPerson = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.txtFacsimile = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.cboGroup = New System.Windows.Forms.ComboBox()
        Me.chkStatus = New System.Windows.Forms.CheckBox()
        Me.txtNameEnglish = New System.Windows.Forms.TextBox()
        Me.txtAccountNumber = New System.Windows.Forms.TextBox()
        Me.txtNameArab = New System.Windows.Forms.TextBox()
        Me.txtDetail1 = New System.Windows.Forms.TextBox()
        Me.txtDetail2 = New System.Windows.Forms.TextBox()
        Me.txtDetail3 = New System.Windows.Forms.TextBox()
        Me.txtDetail4 = New System.Windows.Forms.TextBox()
        Me.txtDetail5 = New System.Windows.Forms.TextBox()
        Me.txtDetail6 = New System.Windows.Forms.TextBox()
        Me.txtDetail7 = New System.Windows.Forms.TextBox()
        Me.txtDetail8 = New System.Windows.Forms.TextBox()
        Me.txtDetail9 = New System.Windows.Forms.TextBox()
        Me.txtDetail10 = New System.Windows.Forms.TextBox()
        Me.txtPrevBalance = New System.Windows.Forms.TextBox()
        Me.ctlCO_WEBSITE = New System.Windows.Forms.TextBox()
        Me.ctlCO_REG_NO = New System.Windows.Forms.TextBox()
        Me.ctlCO_DESIGNATION = New System.Windows.Forms.TextBox()
        Me.ctlCO_CONTACT_MOBILE = New System.Windows.Forms.TextBox()
        Me.ctlCO_REMARKS = New System.Windows.Forms.TextBox()
        Me.ctlCO_LOGO = New System.Windows.Forms.TextBox()
        Me.ctlCO_ICON = New System.Windows.Forms.TextBox()
        Me.ctlCU_OPENING = New System.Windows.Forms.ComboBox()
        Me.ctlPARENT_CUSTOMER = New System.Windows.Forms.ComboBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnSAVE = New System.Windows.Forms.Button()
        Me.btnSAVE_CLOSE = New System.Windows.Forms.Button()
        Me.btnCANCEL = New System.Windows.Forms.Button()
        Me.btnRESET = New System.Windows.Forms.Button()
        Me.btnMore = New System.Windows.Forms.Button()
        Me.btnDELETE = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.cmdLastSearch = New System.Windows.Forms.Button()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.picSearchCUFM = New System.Windows.Forms.PictureBox()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.FINavigator = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.GridMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUnGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.dgvData = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.EditPanel.SuspendLayout()
        Me.GridMenu.SuspendLayout()
        Me.MetroToolbar1 = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.itemExportXLS = New DevComponents.DotNetBar.ButtonItem()
        Me.itemPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.SuspendLayout()
        '
        'MetroToolbar1
        '
        Me.MetroToolbar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MetroToolbar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemExportXLS, Me.itemPrint})
        Me.MetroToolbar1.Name = "MetroToolbar1"
        Me.MetroToolbar1.Size = New System.Drawing.Size(1000, 40)
        '
        'itemExportXLS
        '
        Me.itemExportXLS.Name = "itemExportXLS"
        Me.itemExportXLS.Text = "Excel"
        '
        'itemPrint
        '
        Me.itemPrint.Name = "itemPrint"
        Me.itemPrint.Text = "PDF"
        '
        'EditPanel
        '
        Me.EditPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.EditPanel.AutoSize = True
        Me.EditPanel.Name = "EditPanel"
        Me.EditPanel.Controls.Add(Me.txtSearch)
        Me.EditPanel.Controls.Add(Me.btnRefresh)
        Me.EditPanel.Controls.Add(Me.txtCustomerID)
        Me.EditPanel.Controls.Add(Me.chkNewEntry)
        Me.EditPanel.Controls.Add(Me.txtCustomerName)
        Me.EditPanel.Controls.Add(Me.txtContactPerson)
        Me.EditPanel.Controls.Add(Me.txtAddress)
        Me.EditPanel.Controls.Add(Me.txtTelephone)
        Me.EditPanel.Controls.Add(Me.txtFacsimile)
        Me.EditPanel.Controls.Add(Me.txtEmail)
        Me.EditPanel.Controls.Add(Me.cboGroup)
        Me.EditPanel.Controls.Add(Me.chkStatus)
        Me.EditPanel.Controls.Add(Me.txtNameEnglish)
        Me.EditPanel.Controls.Add(Me.txtAccountNumber)
        Me.EditPanel.Controls.Add(Me.txtNameArab)
        Me.EditPanel.Controls.Add(Me.txtDetail1)
        Me.EditPanel.Controls.Add(Me.txtDetail2)
        Me.EditPanel.Controls.Add(Me.txtDetail3)
        Me.EditPanel.Controls.Add(Me.txtDetail4)
        Me.EditPanel.Controls.Add(Me.txtDetail5)
        Me.EditPanel.Controls.Add(Me.txtDetail6)
        Me.EditPanel.Controls.Add(Me.txtDetail7)
        Me.EditPanel.Controls.Add(Me.txtDetail8)
        Me.EditPanel.Controls.Add(Me.txtDetail9)
        Me.EditPanel.Controls.Add(Me.txtDetail10)
        Me.EditPanel.Controls.Add(Me.txtPrevBalance)
        Me.EditPanel.Controls.Add(Me.ctlCO_WEBSITE)
        Me.EditPanel.Controls.Add(Me.ctlCO_REG_NO)
        Me.EditPanel.Controls.Add(Me.ctlCO_DESIGNATION)
        Me.EditPanel.Controls.Add(Me.ctlCO_CONTACT_MOBILE)
        Me.EditPanel.Controls.Add(Me.ctlCO_REMARKS)
        Me.EditPanel.Controls.Add(Me.ctlCO_LOGO)
        Me.EditPanel.Controls.Add(Me.ctlCO_ICON)
        Me.EditPanel.Controls.Add(Me.ctlCU_OPENING)
        Me.EditPanel.Controls.Add(Me.ctlPARENT_CUSTOMER)
        Me.EditPanel.Controls.Add(Me.btnAdd)
        Me.EditPanel.Controls.Add(Me.btnEdit)
        Me.EditPanel.Controls.Add(Me.btnSAVE)
        Me.EditPanel.Controls.Add(Me.btnSAVE_CLOSE)
        Me.EditPanel.Controls.Add(Me.btnCANCEL)
        Me.EditPanel.Controls.Add(Me.btnRESET)
        Me.EditPanel.Controls.Add(Me.btnMore)
        Me.EditPanel.Controls.Add(Me.btnDELETE)
        Me.EditPanel.Controls.Add(Me.cmdNew)
        Me.EditPanel.Controls.Add(Me.cmdDelete)
        Me.EditPanel.Controls.Add(Me.cmdSave)
        Me.EditPanel.Controls.Add(Me.cmdApply)
        Me.EditPanel.Controls.Add(Me.cmdLastSearch)
        Me.EditPanel.Controls.Add(Me.cmdSearch)
        Me.EditPanel.Controls.Add(Me.cmdPrint)
        Me.EditPanel.Controls.Add(Me.cmdClose)
        Me.EditPanel.Controls.Add(Me.picSearchCUFM)
        '
        'txtSearch
        '
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(120, 22)
        '
        'btnRefresh
        '
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Text = "btnRefresh"
        '
        'txtCustomerID
        '
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.Size = New System.Drawing.Size(120, 22)
        '
        'chkNewEntry
        '
        Me.chkNewEntry.Name = "chkNewEntry"
        Me.chkNewEntry.Text = "chkNewEntry"
        Me.chkNewEntry.AutoSize = True
        '
        'txtCustomerName
        '
        Me.txtCustomerName.Name = "txtCustomerName"
        Me.txtCustomerName.Size = New System.Drawing.Size(120, 22)
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Size = New System.Drawing.Size(120, 22)
        '
        'txtAddress
        '
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(120, 22)
        '
        'txtTelephone
        '
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(120, 22)
        '
        'txtFacsimile
        '
        Me.txtFacsimile.Name = "txtFacsimile"
        Me.txtFacsimile.Size = New System.Drawing.Size(120, 22)
        '
        'txtEmail
        '
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(120, 22)
        '
        'cboGroup
        '
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(120, 22)
        '
        'chkStatus
        '
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Text = "chkStatus"
        Me.chkStatus.AutoSize = True
        '
        'txtNameEnglish
        '
        Me.txtNameEnglish.Name = "txtNameEnglish"
        Me.txtNameEnglish.Size = New System.Drawing.Size(120, 22)
        '
        'txtAccountNumber
        '
        Me.txtAccountNumber.Name = "txtAccountNumber"
        Me.txtAccountNumber.Size = New System.Drawing.Size(120, 22)
        '
        'txtNameArab
        '
        Me.txtNameArab.Name = "txtNameArab"
        Me.txtNameArab.Size = New System.Drawing.Size(120, 22)
        '
        'txtDetail1
        '
        Me.txtDetail1.Name = "txtDetail1"
        Me.txtDetail1.Size = New System.Drawing.Size(120, 22)
        '
        'txtDetail2
        '
        Me.txtDetail2.Name = "txtDetail2"
        Me.txtDetail2.Size = New System.Drawing.Size(120, 22)
        '
        'txtDetail3
        '
        Me.txtDetail3.Name = "txtDetail3"
        Me.txtDetail3.Size = New System.Drawing.Size(120, 22)
        '
        'txtDetail4
        '
        Me.txtDetail4.Name = "txtDetail4"
        Me.txtDetail4.Size = New System.Drawing.Size(120, 22)
        '
        'txtDetail5
        '
        Me.txtDetail5.Name = "txtDetail5"
        Me.txtDetail5.Size = New System.Drawing.Size(120, 22)
        '
        'txtDetail6
        '
        Me.txtDetail6.Name = "txtDetail6"
        Me.txtDetail6.Size = New System.Drawing.Size(120, 22)
        '
        'txtDetail7
        '
        Me.txtDetail7.Name = "txtDetail7"
        Me.txtDetail7.Size = New System.Drawing.Size(120, 22)
        '
        'txtDetail8
        '
        Me.txtDetail8.Name = "txtDetail8"
        Me.txtDetail8.Size = New System.Drawing.Size(120, 22)
        '
        'txtDetail9
        '
        Me.txtDetail9.Name = "txtDetail9"
        Me.txtDetail9.Size = New System.Drawing.Size(120, 22)
        '
        'txtDetail10
        '
        Me.txtDetail10.Name = "txtDetail10"
        Me.txtDetail10.Size = New System.Drawing.Size(120, 22)
        '
        'txtPrevBalance
        '
        Me.txtPrevBalance.Name = "txtPrevBalance"
        Me.txtPrevBalance.Size = New System.Drawing.Size(120, 22)
        '
        'ctlCO_WEBSITE
        '
        Me.ctlCO_WEBSITE.Name = "ctlCO_WEBSITE"
        Me.ctlCO_WEBSITE.Size = New System.Drawing.Size(120, 22)
        '
        'ctlCO_REG_NO
        '
        Me.ctlCO_REG_NO.Name = "ctlCO_REG_NO"
        Me.ctlCO_REG_NO.Size = New System.Drawing.Size(120, 22)
        '
        'ctlCO_DESIGNATION
        '
        Me.ctlCO_DESIGNATION.Name = "ctlCO_DESIGNATION"
        Me.ctlCO_DESIGNATION.Size = New System.Drawing.Size(120, 22)
        '
        'ctlCO_CONTACT_MOBILE
        '
        Me.ctlCO_CONTACT_MOBILE.Name = "ctlCO_CONTACT_MOBILE"
        Me.ctlCO_CONTACT_MOBILE.Size = New System.Drawing.Size(120, 22)
        '
        'ctlCO_REMARKS
        '
        Me.ctlCO_REMARKS.Name = "ctlCO_REMARKS"
        Me.ctlCO_REMARKS.Size = New System.Drawing.Size(120, 22)
        '
        'ctlCO_LOGO
        '
        Me.ctlCO_LOGO.Name = "ctlCO_LOGO"
        Me.ctlCO_LOGO.Size = New System.Drawing.Size(120, 22)
        '
        'ctlCO_ICON
        '
        Me.ctlCO_ICON.Name = "ctlCO_ICON"
        Me.ctlCO_ICON.Size = New System.Drawing.Size(120, 22)
        '
        'ctlCU_OPENING
        '
        Me.ctlCU_OPENING.Name = "ctlCU_OPENING"
        Me.ctlCU_OPENING.Size = New System.Drawing.Size(120, 22)
        '
        'ctlPARENT_CUSTOMER
        '
        Me.ctlPARENT_CUSTOMER.Name = "ctlPARENT_CUSTOMER"
        Me.ctlPARENT_CUSTOMER.Size = New System.Drawing.Size(120, 22)
        '
        'btnAdd
        '
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "btnAdd"
        '
        'btnEdit
        '
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Text = "btnEdit"
        '
        'btnSAVE
        '
        Me.btnSAVE.Name = "btnSAVE"
        Me.btnSAVE.Text = "btnSAVE"
        '
        'btnSAVE_CLOSE
        '
        Me.btnSAVE_CLOSE.Name = "btnSAVE_CLOSE"
        Me.btnSAVE_CLOSE.Text = "btnSAVE_CLOSE"
        '
        'btnCANCEL
        '
        Me.btnCANCEL.Name = "btnCANCEL"
        Me.btnCANCEL.Text = "btnCANCEL"
        '
        'btnRESET
        '
        Me.btnRESET.Name = "btnRESET"
        Me.btnRESET.Text = "btnRESET"
        '
        'btnMore
        '
        Me.btnMore.Name = "btnMore"
        Me.btnMore.Text = "btnMore"
        '
        'btnDELETE
        '
        Me.btnDELETE.Name = "btnDELETE"
        Me.btnDELETE.Text = "btnDELETE"
        '
        'cmdNew
        '
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Text = "cmdNew"
        '
        'cmdDelete
        '
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Text = "cmdDelete"
        '
        'cmdSave
        '
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Text = "cmdSave"
        '
        'cmdApply
        '
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Text = "cmdApply"
        '
        'cmdLastSearch
        '
        Me.cmdLastSearch.Name = "cmdLastSearch"
        Me.cmdLastSearch.Text = "cmdLastSearch"
        '
        'cmdSearch
        '
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Text = "cmdSearch"
        '
        'cmdPrint
        '
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Text = "cmdPrint"
        '
        'cmdClose
        '
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Text = "cmdClose"
        '
        'picSearchCUFM
        '
        Me.picSearchCUFM.Name = "picSearchCUFM"
        Me.picSearchCUFM.Size = New System.Drawing.Size(24, 24)
        '
        'mnuGroup, mnuUnGroup
        '
        Me.mnuGroup.Name = "mnuGroup"
        Me.mnuGroup.Text = "mnuGroup"
        Me.mnuUnGroup.Name = "mnuUnGroup"
        Me.mnuUnGroup.Text = "mnuUnGroup"
        Me.GridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGroup, Me.mnuUnGroup})
        Me.GridMenu.Name = "GridMenu"
        '
        'dgvData
        '
        Me.dgvData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvData.ContextMenuStrip = Me.GridMenu
        Me.dgvData.MainView = Me.GridView1
        Me.dgvData.Name = "dgvData"
        Me.dgvData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.dgvData
        Me.GridView1.Name = "GridView1"
        '
        'FINavigator
        '
        Me.FINavigator.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FINavigator.Name = "FINavigator"
        '
        'lblRecordCount
        '
        Me.lblRecordCount.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblRecordCount.Name = "lblRecordCount"
        '
        'frmCustomer
        '
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.dgvData)
        Me.Controls.Add(Me.MetroToolbar1)
        Me.Controls.Add(Me.FINavigator)
        Me.Controls.Add(Me.lblRecordCount)
        Me.Controls.Add(Me.EditPanel)
        Me.KeyPreview = True
        Me.Name = "frmCustomer"
        Me.Text = "frmCustomer"
        '
        'The grid code reads the customer grid under this name
        '
        Me.CustomerGrid = Me.dgvData
        Me.GridMenu.ResumeLayout(False)
        Me.EditPanel.ResumeLayout(False)
        Me.EditPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
