Partial Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ProductsMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CustomersMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ReportsMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExitMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents ProductGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProductGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents CategoryComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CategoryLabel As System.Windows.Forms.Label
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents DeleteMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents PriceTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents DeleteButton As System.Windows.Forms.Button
    Friend WithEvents txtProductCode As System.Windows.Forms.TextBox
    Friend WithEvents txtProduct As System.Windows.Forms.TextBox
    Friend WithEvents txtShortName As System.Windows.Forms.TextBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtItemCode As System.Windows.Forms.TextBox
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents TxtProductBarcode As System.Windows.Forms.TextBox
    Friend WithEvents txtItemAlias As System.Windows.Forms.TextBox
    Friend WithEvents txtSecondName As System.Windows.Forms.TextBox
    Friend WithEvents txtHSNCode As System.Windows.Forms.TextBox
    Friend WithEvents txtUnit As System.Windows.Forms.TextBox
    Friend WithEvents txtPurchaseRate As System.Windows.Forms.TextBox
    Friend WithEvents txtSaleRate As System.Windows.Forms.TextBox
    Friend WithEvents txtPurchasePrice As System.Windows.Forms.TextBox
    Friend WithEvents txtSalesPrice As System.Windows.Forms.TextBox
    Friend WithEvents txtMRP As System.Windows.Forms.TextBox
    Friend WithEvents txtPMPP As System.Windows.Forms.TextBox
    Friend WithEvents txtPMGR As System.Windows.Forms.TextBox
    Friend WithEvents txtMinStock As System.Windows.Forms.TextBox
    Friend WithEvents txtOpeningStock As System.Windows.Forms.TextBox
    Friend WithEvents cmbCategory As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmbTax As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmbBrand As System.Windows.Forms.ComboBox
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbvansales As System.Windows.Forms.ComboBox
    Friend WithEvents cbProductAlpha As System.Windows.Forms.ComboBox
    Friend WithEvents cbOpration As System.Windows.Forms.ComboBox
    Friend WithEvents cbSecondOpration As System.Windows.Forms.ComboBox
    Friend WithEvents chkNewProduct As System.Windows.Forms.CheckBox
    Friend WithEvents ChkShortage As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLooseQty As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSerialNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNonSaleable As System.Windows.Forms.CheckBox
    Friend WithEvents ChkQtyAddition As System.Windows.Forms.CheckBox
    Friend WithEvents chkExpenseItem As System.Windows.Forms.CheckBox
    Friend WithEvents ChkShowBarcode As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Frame As System.Windows.Forms.CheckBox
    Friend WithEvents ceShowInPortal As System.Windows.Forms.CheckBox
    Friend WithEvents ceMakeAvailableOnCredit As System.Windows.Forms.CheckBox
    Friend WithEvents ceMakeAvailableOnCash As System.Windows.Forms.CheckBox
    Friend WithEvents ceEnableScriptMode As System.Windows.Forms.CheckBox
    Friend WithEvents bbtnNew As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSaveNew As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents bbtnCategory As System.Windows.Forms.Button
    Friend WithEvents bbtnDelete As System.Windows.Forms.Button
    Friend WithEvents gcArea As System.Windows.Forms.GroupBox
    Friend WithEvents gcCustomField As System.Windows.Forms.GroupBox
    Friend WithEvents gcDimension As System.Windows.Forms.GroupBox
    Friend WithEvents lblProductCode As System.Windows.Forms.Label
    Friend WithEvents lblProductImage As System.Windows.Forms.Label
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents picProduct As System.Windows.Forms.PictureBox
    Friend WithEvents pic As System.Windows.Forms.PictureBox
    Friend WithEvents grdProduct As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdProductView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcProduct As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvProduct As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GrdTransaction As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrdVwTransaction As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdProductList As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvProductList As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdSearch As DevExpress.XtraGrid.GridControl
    Friend WithEvents BarcodeProduct As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents repDescCol As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents tipOwner As DevExpress.Utils.ToolTipController

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.txtProductCode = New System.Windows.Forms.TextBox()
        Me.txtProduct = New System.Windows.Forms.TextBox()
        Me.txtProductName = New System.Windows.Forms.TextBox()
        Me.txtShortName = New System.Windows.Forms.TextBox()
        Me.txtCode = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtItemCode = New System.Windows.Forms.TextBox()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.TxtProductBarcode = New System.Windows.Forms.TextBox()
        Me.txtItemAlias = New System.Windows.Forms.TextBox()
        Me.txtSecondName = New System.Windows.Forms.TextBox()
        Me.txtHSNCode = New System.Windows.Forms.TextBox()
        Me.txtUnit = New System.Windows.Forms.TextBox()
        Me.txtPurchaseRate = New System.Windows.Forms.TextBox()
        Me.txtSaleRate = New System.Windows.Forms.TextBox()
        Me.txtPurchasePrice = New System.Windows.Forms.TextBox()
        Me.txtSalesPrice = New System.Windows.Forms.TextBox()
        Me.txtMRP = New System.Windows.Forms.TextBox()
        Me.txtPMPP = New System.Windows.Forms.TextBox()
        Me.txtPMGR = New System.Windows.Forms.TextBox()
        Me.txtMinStock = New System.Windows.Forms.TextBox()
        Me.txtOpeningStock = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.cmbCategory = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmbTax = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmbUnit = New System.Windows.Forms.ComboBox()
        Me.cmbBrand = New System.Windows.Forms.ComboBox()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.cmbvansales = New System.Windows.Forms.ComboBox()
        Me.cbProductAlpha = New System.Windows.Forms.ComboBox()
        Me.cbOpration = New System.Windows.Forms.ComboBox()
        Me.cbSecondOpration = New System.Windows.Forms.ComboBox()
        Me.chkNewProduct = New System.Windows.Forms.CheckBox()
        Me.ChkShortage = New System.Windows.Forms.CheckBox()
        Me.ChkLooseQty = New System.Windows.Forms.CheckBox()
        Me.ChkSerialNo = New System.Windows.Forms.CheckBox()
        Me.ChkNonSaleable = New System.Windows.Forms.CheckBox()
        Me.ChkQtyAddition = New System.Windows.Forms.CheckBox()
        Me.chkExpenseItem = New System.Windows.Forms.CheckBox()
        Me.ShowPictureCheckBox = New System.Windows.Forms.CheckBox()
        Me.ChkShowBarcode = New System.Windows.Forms.CheckBox()
        Me.Chk_Frame = New System.Windows.Forms.CheckBox()
        Me.ceShowInPortal = New System.Windows.Forms.CheckBox()
        Me.ceMakeAvailableOnCredit = New System.Windows.Forms.CheckBox()
        Me.ceMakeAvailableOnCash = New System.Windows.Forms.CheckBox()
        Me.ceEnableScriptMode = New System.Windows.Forms.CheckBox()
        Me.bbtnNew = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSaveNew = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.bbtnCategory = New System.Windows.Forms.Button()
        Me.bbtnDelete = New System.Windows.Forms.Button()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.btnDeleteImg = New System.Windows.Forms.Button()
        Me.CopyButton = New System.Windows.Forms.Button()
        Me.gcArea = New System.Windows.Forms.GroupBox()
        Me.gcCustomField = New System.Windows.Forms.GroupBox()
        Me.gcDimension = New System.Windows.Forms.GroupBox()
        Me.lblProductCode = New System.Windows.Forms.Label()
        Me.lblProductImage = New System.Windows.Forms.Label()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.picProduct = New System.Windows.Forms.PictureBox()
        Me.pic = New System.Windows.Forms.PictureBox()
        Me.ProductPicture = New System.Windows.Forms.PictureBox()
        Me.grdProduct = New DevExpress.XtraGrid.GridControl()
        Me.grdProductView = New DevExpress.XtraGrid.Views.Grid.GridView()
        ' The product list is one grid and one view; the pieces' other names for it are set to them.
        Me.gcProduct = Me.grdProduct
        Me.gvProduct = Me.grdProductView
        Me.GrdTransaction = Me.grdProduct
        Me.GrdVwTransaction = Me.grdProductView
        Me.grdProductList = Me.grdProduct
        Me.gvProductList = Me.grdProductView
        Me.grdSearch = Me.grdProduct
        Me.BarcodeProduct = Me.grdProductView
        Me.dgvData = Me.grdProduct
        Me.GridView1 = Me.grdProductView
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.repDescCol = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.tipOwner = New DevExpress.Utils.ToolTipController()
        Me.MetroToolbar1 = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.itemExport = New DevComponents.DotNetBar.ButtonItem()
        Me.itemExportXLS = New DevComponents.DotNetBar.ButtonItem()
        Me.btnProductType = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'MetroToolbar1
        '
        Me.MetroToolbar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MetroToolbar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemExport, Me.itemExportXLS})
        Me.MetroToolbar1.Name = "MetroToolbar1"
        Me.MetroToolbar1.Size = New System.Drawing.Size(928, 40)
        '
        'itemExport
        '
        Me.itemExport.Name = "itemExport"
        Me.itemExport.Text = "PDF"
        '
        'itemExportXLS
        '
        Me.itemExportXLS.Name = "itemExportXLS"
        Me.itemExportXLS.Text = "Excel"
        '
        'btnProductType
        '
        Me.btnProductType.Location = New System.Drawing.Point(686, 144)
        Me.btnProductType.Name = "btnProductType"
        Me.btnProductType.Size = New System.Drawing.Size(26, 22)
        Me.btnProductType.Text = "..."
        '
        'lblProductCode
        '
        Me.lblProductCode.Location = New System.Drawing.Point(8, 8)
        Me.lblProductCode.Name = "lblProductCode"
        Me.lblProductCode.Size = New System.Drawing.Size(300, 26)
        Me.lblProductCode.TabIndex = 0
        '
        'lblMessage
        '
        Me.lblMessage.Location = New System.Drawing.Point(316, 12)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(300, 20)
        Me.lblMessage.TabIndex = 1
        '
        'txtProductCode
        '
        Me.txtProductCode.Location = New System.Drawing.Point(8, 40)
        Me.txtProductCode.Name = "txtProductCode"
        Me.txtProductCode.Size = New System.Drawing.Size(130, 22)
        Me.txtProductCode.TabIndex = 2
        '
        'txtProduct
        '
        Me.txtProduct.Location = New System.Drawing.Point(144, 40)
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.Size = New System.Drawing.Size(130, 22)
        Me.txtProduct.TabIndex = 3
        '
        'txtProductName
        '
        Me.txtProductName.Location = New System.Drawing.Point(280, 40)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Size = New System.Drawing.Size(130, 22)
        Me.txtProductName.TabIndex = 4
        '
        'txtShortName
        '
        Me.txtShortName.Location = New System.Drawing.Point(416, 40)
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.Size = New System.Drawing.Size(130, 22)
        Me.txtShortName.TabIndex = 5
        '
        'txtCode
        '
        Me.txtCode.Location = New System.Drawing.Point(552, 40)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(130, 22)
        Me.txtCode.TabIndex = 6
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(688, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(130, 22)
        Me.txtName.TabIndex = 7
        '
        'txtItemCode
        '
        Me.txtItemCode.Location = New System.Drawing.Point(8, 66)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(130, 22)
        Me.txtItemCode.TabIndex = 8
        '
        'txtBarcode
        '
        Me.txtBarcode.Location = New System.Drawing.Point(144, 66)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(130, 22)
        Me.txtBarcode.TabIndex = 9
        '
        'TxtProductBarcode
        '
        Me.TxtProductBarcode.Location = New System.Drawing.Point(280, 66)
        Me.TxtProductBarcode.Name = "TxtProductBarcode"
        Me.TxtProductBarcode.Size = New System.Drawing.Size(130, 22)
        Me.TxtProductBarcode.TabIndex = 10
        '
        'txtItemAlias
        '
        Me.txtItemAlias.Location = New System.Drawing.Point(416, 66)
        Me.txtItemAlias.Name = "txtItemAlias"
        Me.txtItemAlias.Size = New System.Drawing.Size(130, 22)
        Me.txtItemAlias.TabIndex = 11
        '
        'txtSecondName
        '
        Me.txtSecondName.Location = New System.Drawing.Point(552, 66)
        Me.txtSecondName.Name = "txtSecondName"
        Me.txtSecondName.Size = New System.Drawing.Size(130, 22)
        Me.txtSecondName.TabIndex = 12
        '
        'txtHSNCode
        '
        Me.txtHSNCode.Location = New System.Drawing.Point(688, 66)
        Me.txtHSNCode.Name = "txtHSNCode"
        Me.txtHSNCode.Size = New System.Drawing.Size(130, 22)
        Me.txtHSNCode.TabIndex = 13
        '
        'txtUnit
        '
        Me.txtUnit.Location = New System.Drawing.Point(8, 92)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Size = New System.Drawing.Size(130, 22)
        Me.txtUnit.TabIndex = 14
        '
        'txtPurchaseRate
        '
        Me.txtPurchaseRate.Location = New System.Drawing.Point(144, 92)
        Me.txtPurchaseRate.Name = "txtPurchaseRate"
        Me.txtPurchaseRate.Size = New System.Drawing.Size(130, 22)
        Me.txtPurchaseRate.TabIndex = 15
        '
        'txtSaleRate
        '
        Me.txtSaleRate.Location = New System.Drawing.Point(280, 92)
        Me.txtSaleRate.Name = "txtSaleRate"
        Me.txtSaleRate.Size = New System.Drawing.Size(130, 22)
        Me.txtSaleRate.TabIndex = 16
        '
        'txtPurchasePrice
        '
        Me.txtPurchasePrice.Location = New System.Drawing.Point(416, 92)
        Me.txtPurchasePrice.Name = "txtPurchasePrice"
        Me.txtPurchasePrice.Size = New System.Drawing.Size(130, 22)
        Me.txtPurchasePrice.TabIndex = 17
        '
        'txtSalesPrice
        '
        Me.txtSalesPrice.Location = New System.Drawing.Point(552, 92)
        Me.txtSalesPrice.Name = "txtSalesPrice"
        Me.txtSalesPrice.Size = New System.Drawing.Size(130, 22)
        Me.txtSalesPrice.TabIndex = 18
        '
        'txtMRP
        '
        Me.txtMRP.Location = New System.Drawing.Point(688, 92)
        Me.txtMRP.Name = "txtMRP"
        Me.txtMRP.Size = New System.Drawing.Size(130, 22)
        Me.txtMRP.TabIndex = 19
        '
        'txtPMPP
        '
        Me.txtPMPP.Location = New System.Drawing.Point(8, 118)
        Me.txtPMPP.Name = "txtPMPP"
        Me.txtPMPP.Size = New System.Drawing.Size(130, 22)
        Me.txtPMPP.TabIndex = 20
        '
        'txtPMGR
        '
        Me.txtPMGR.Location = New System.Drawing.Point(144, 118)
        Me.txtPMGR.Name = "txtPMGR"
        Me.txtPMGR.Size = New System.Drawing.Size(130, 22)
        Me.txtPMGR.TabIndex = 21
        '
        'txtMinStock
        '
        Me.txtMinStock.Location = New System.Drawing.Point(280, 118)
        Me.txtMinStock.Name = "txtMinStock"
        Me.txtMinStock.Size = New System.Drawing.Size(130, 22)
        Me.txtMinStock.TabIndex = 22
        '
        'txtOpeningStock
        '
        Me.txtOpeningStock.Location = New System.Drawing.Point(416, 118)
        Me.txtOpeningStock.Name = "txtOpeningStock"
        Me.txtOpeningStock.Size = New System.Drawing.Size(130, 22)
        Me.txtOpeningStock.TabIndex = 23
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(552, 118)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(130, 22)
        Me.txtDescription.TabIndex = 24
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(688, 118)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(130, 22)
        Me.txtSearch.TabIndex = 25
        '
        'cmbCategory
        '
        Me.cmbCategory.Location = New System.Drawing.Point(8, 144)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(130, 22)
        Me.cmbCategory.TabIndex = 26
        '
        'cmbTax
        '
        Me.cmbTax.Location = New System.Drawing.Point(144, 144)
        Me.cmbTax.Name = "cmbTax"
        Me.cmbTax.Size = New System.Drawing.Size(130, 22)
        Me.cmbTax.TabIndex = 27
        '
        'cmbUnit
        '
        Me.cmbUnit.Location = New System.Drawing.Point(280, 144)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.Size = New System.Drawing.Size(130, 22)
        Me.cmbUnit.TabIndex = 28
        '
        'cmbBrand
        '
        Me.cmbBrand.Location = New System.Drawing.Point(416, 144)
        Me.cmbBrand.Name = "cmbBrand"
        Me.cmbBrand.Size = New System.Drawing.Size(130, 22)
        Me.cmbBrand.TabIndex = 29
        '
        'cmbType
        '
        Me.cmbType.Location = New System.Drawing.Point(552, 144)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(130, 22)
        Me.cmbType.TabIndex = 30
        '
        'cmbvansales
        '
        Me.cmbvansales.Location = New System.Drawing.Point(688, 144)
        Me.cmbvansales.Name = "cmbvansales"
        Me.cmbvansales.Size = New System.Drawing.Size(130, 22)
        Me.cmbvansales.TabIndex = 31
        '
        'cbProductAlpha
        '
        Me.cbProductAlpha.Location = New System.Drawing.Point(8, 170)
        Me.cbProductAlpha.Name = "cbProductAlpha"
        Me.cbProductAlpha.Size = New System.Drawing.Size(130, 22)
        Me.cbProductAlpha.TabIndex = 32
        '
        'cbOpration
        '
        Me.cbOpration.Location = New System.Drawing.Point(144, 170)
        Me.cbOpration.Name = "cbOpration"
        Me.cbOpration.Size = New System.Drawing.Size(130, 22)
        Me.cbOpration.TabIndex = 33
        '
        'cbSecondOpration
        '
        Me.cbSecondOpration.Location = New System.Drawing.Point(280, 170)
        Me.cbSecondOpration.Name = "cbSecondOpration"
        Me.cbSecondOpration.Size = New System.Drawing.Size(130, 22)
        Me.cbSecondOpration.TabIndex = 34
        '
        'chkNewProduct
        '
        Me.chkNewProduct.Location = New System.Drawing.Point(8, 200)
        Me.chkNewProduct.Name = "chkNewProduct"
        Me.chkNewProduct.Size = New System.Drawing.Size(114, 22)
        Me.chkNewProduct.TabIndex = 35
        Me.chkNewProduct.Text = "New Product"
        '
        'ChkShortage
        '
        Me.ChkShortage.Location = New System.Drawing.Point(126, 200)
        Me.ChkShortage.Name = "ChkShortage"
        Me.ChkShortage.Size = New System.Drawing.Size(114, 22)
        Me.ChkShortage.TabIndex = 36
        Me.ChkShortage.Text = "Shortage Alert"
        '
        'ChkLooseQty
        '
        Me.ChkLooseQty.Location = New System.Drawing.Point(244, 200)
        Me.ChkLooseQty.Name = "ChkLooseQty"
        Me.ChkLooseQty.Size = New System.Drawing.Size(114, 22)
        Me.ChkLooseQty.TabIndex = 37
        Me.ChkLooseQty.Text = "Loose Qty"
        '
        'ChkSerialNo
        '
        Me.ChkSerialNo.Location = New System.Drawing.Point(362, 200)
        Me.ChkSerialNo.Name = "ChkSerialNo"
        Me.ChkSerialNo.Size = New System.Drawing.Size(114, 22)
        Me.ChkSerialNo.TabIndex = 38
        Me.ChkSerialNo.Text = "Serial No"
        '
        'ChkNonSaleable
        '
        Me.ChkNonSaleable.Location = New System.Drawing.Point(480, 200)
        Me.ChkNonSaleable.Name = "ChkNonSaleable"
        Me.ChkNonSaleable.Size = New System.Drawing.Size(114, 22)
        Me.ChkNonSaleable.TabIndex = 39
        Me.ChkNonSaleable.Text = "Non Saleable"
        '
        'ChkQtyAddition
        '
        Me.ChkQtyAddition.Location = New System.Drawing.Point(598, 200)
        Me.ChkQtyAddition.Name = "ChkQtyAddition"
        Me.ChkQtyAddition.Size = New System.Drawing.Size(114, 22)
        Me.ChkQtyAddition.TabIndex = 40
        Me.ChkQtyAddition.Text = "Qty Addition"
        '
        'chkExpenseItem
        '
        Me.chkExpenseItem.Location = New System.Drawing.Point(716, 200)
        Me.chkExpenseItem.Name = "chkExpenseItem"
        Me.chkExpenseItem.Size = New System.Drawing.Size(114, 22)
        Me.chkExpenseItem.TabIndex = 41
        Me.chkExpenseItem.Text = "Expense Item"
        '
        'ShowPictureCheckBox
        '
        Me.ShowPictureCheckBox.Location = New System.Drawing.Point(8, 224)
        Me.ShowPictureCheckBox.Name = "ShowPictureCheckBox"
        Me.ShowPictureCheckBox.Size = New System.Drawing.Size(114, 22)
        Me.ShowPictureCheckBox.TabIndex = 42
        Me.ShowPictureCheckBox.Text = "Show Picture"
        '
        'ChkShowBarcode
        '
        Me.ChkShowBarcode.Location = New System.Drawing.Point(126, 224)
        Me.ChkShowBarcode.Name = "ChkShowBarcode"
        Me.ChkShowBarcode.Size = New System.Drawing.Size(114, 22)
        Me.ChkShowBarcode.TabIndex = 43
        Me.ChkShowBarcode.Text = "Show Barcode"
        '
        'Chk_Frame
        '
        Me.Chk_Frame.Location = New System.Drawing.Point(244, 224)
        Me.Chk_Frame.Name = "Chk_Frame"
        Me.Chk_Frame.Size = New System.Drawing.Size(114, 22)
        Me.Chk_Frame.TabIndex = 44
        Me.Chk_Frame.Text = "Show ID"
        '
        'ceShowInPortal
        '
        Me.ceShowInPortal.Location = New System.Drawing.Point(362, 224)
        Me.ceShowInPortal.Name = "ceShowInPortal"
        Me.ceShowInPortal.Size = New System.Drawing.Size(114, 22)
        Me.ceShowInPortal.TabIndex = 45
        Me.ceShowInPortal.Text = "Show In Portal"
        '
        'ceMakeAvailableOnCredit
        '
        Me.ceMakeAvailableOnCredit.Location = New System.Drawing.Point(480, 224)
        Me.ceMakeAvailableOnCredit.Name = "ceMakeAvailableOnCredit"
        Me.ceMakeAvailableOnCredit.Size = New System.Drawing.Size(114, 22)
        Me.ceMakeAvailableOnCredit.TabIndex = 46
        Me.ceMakeAvailableOnCredit.Text = "Available On Credit"
        '
        'ceMakeAvailableOnCash
        '
        Me.ceMakeAvailableOnCash.Location = New System.Drawing.Point(598, 224)
        Me.ceMakeAvailableOnCash.Name = "ceMakeAvailableOnCash"
        Me.ceMakeAvailableOnCash.Size = New System.Drawing.Size(114, 22)
        Me.ceMakeAvailableOnCash.TabIndex = 47
        Me.ceMakeAvailableOnCash.Text = "Available On Cash"
        '
        'ceEnableScriptMode
        '
        Me.ceEnableScriptMode.Location = New System.Drawing.Point(716, 224)
        Me.ceEnableScriptMode.Name = "ceEnableScriptMode"
        Me.ceEnableScriptMode.Size = New System.Drawing.Size(114, 22)
        Me.ceEnableScriptMode.TabIndex = 48
        Me.ceEnableScriptMode.Text = "Script Mode"
        '
        'bbtnNew
        '
        Me.bbtnNew.Location = New System.Drawing.Point(8, 252)
        Me.bbtnNew.Name = "bbtnNew"
        Me.bbtnNew.Size = New System.Drawing.Size(66, 26)
        Me.bbtnNew.TabIndex = 49
        Me.bbtnNew.Text = "New"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(77, 252)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(66, 26)
        Me.btnSave.TabIndex = 50
        Me.btnSave.Text = "Save"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(146, 252)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(66, 26)
        Me.btnEdit.TabIndex = 51
        Me.btnEdit.Text = "Edit"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(215, 252)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(66, 26)
        Me.btnDelete.TabIndex = 52
        Me.btnDelete.Text = "Delete"
        '
        'btnSaveNew
        '
        Me.btnSaveNew.Location = New System.Drawing.Point(284, 252)
        Me.btnSaveNew.Name = "btnSaveNew"
        Me.btnSaveNew.Size = New System.Drawing.Size(66, 26)
        Me.btnSaveNew.TabIndex = 53
        Me.btnSaveNew.Text = "Save && New"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(353, 252)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(66, 26)
        Me.cmdSave.TabIndex = 54
        Me.cmdSave.Text = "Save List"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(422, 252)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(66, 26)
        Me.cmdCancel.TabIndex = 55
        Me.cmdCancel.Text = "Cancel"
        '
        'bbtnCategory
        '
        Me.bbtnCategory.Location = New System.Drawing.Point(491, 252)
        Me.bbtnCategory.Name = "bbtnCategory"
        Me.bbtnCategory.Size = New System.Drawing.Size(66, 26)
        Me.bbtnCategory.TabIndex = 56
        Me.bbtnCategory.Text = "Export"
        '
        'bbtnDelete
        '
        Me.bbtnDelete.Location = New System.Drawing.Point(560, 252)
        Me.bbtnDelete.Name = "bbtnDelete"
        Me.bbtnDelete.Size = New System.Drawing.Size(66, 26)
        Me.bbtnDelete.TabIndex = 57
        Me.bbtnDelete.Text = "Delete"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(629, 252)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(66, 26)
        Me.btnBrowse.TabIndex = 58
        Me.btnBrowse.Text = "Browse..."
        '
        'btnDeleteImg
        '
        Me.btnDeleteImg.Location = New System.Drawing.Point(698, 252)
        Me.btnDeleteImg.Name = "btnDeleteImg"
        Me.btnDeleteImg.Size = New System.Drawing.Size(66, 26)
        Me.btnDeleteImg.TabIndex = 59
        Me.btnDeleteImg.Text = "Clear Picture"
        '
        'CopyButton
        '
        Me.CopyButton.Location = New System.Drawing.Point(767, 252)
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(66, 26)
        Me.CopyButton.TabIndex = 60
        Me.CopyButton.Text = "Copy"
        '
        'gcArea
        '
        Me.gcArea.Location = New System.Drawing.Point(8, 284)
        Me.gcArea.Name = "gcArea"
        Me.gcArea.Size = New System.Drawing.Size(112, 40)
        Me.gcArea.TabIndex = 61
        Me.gcArea.Text = "Area"
        '
        'gcCustomField
        '
        Me.gcCustomField.Location = New System.Drawing.Point(128, 284)
        Me.gcCustomField.Name = "gcCustomField"
        Me.gcCustomField.Size = New System.Drawing.Size(112, 40)
        Me.gcCustomField.TabIndex = 62
        Me.gcCustomField.Text = "Custom Field"
        '
        'gcDimension
        '
        Me.gcDimension.Location = New System.Drawing.Point(248, 284)
        Me.gcDimension.Name = "gcDimension"
        Me.gcDimension.Size = New System.Drawing.Size(112, 40)
        Me.gcDimension.TabIndex = 63
        Me.gcDimension.Text = "Dimension"
        '
        'lblProductImage
        '
        Me.lblProductImage.Location = New System.Drawing.Point(370, 284)
        Me.lblProductImage.Name = "lblProductImage"
        Me.lblProductImage.Size = New System.Drawing.Size(160, 20)
        Me.lblProductImage.TabIndex = 64
        '
        'Label161
        '
        Me.Label161.Location = New System.Drawing.Point(370, 304)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(160, 20)
        Me.Label161.TabIndex = 65
        '
        'lblRecordCount
        '
        Me.lblRecordCount.Location = New System.Drawing.Point(540, 284)
        Me.lblRecordCount.Name = "lblRecordCount"
        Me.lblRecordCount.Size = New System.Drawing.Size(200, 20)
        Me.lblRecordCount.TabIndex = 66
        '
        'picProduct
        '
        Me.picProduct.Location = New System.Drawing.Point(830, 40)
        Me.picProduct.Name = "picProduct"
        Me.picProduct.Size = New System.Drawing.Size(90, 48)
        Me.picProduct.TabIndex = 67
        Me.picProduct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picProduct.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'pic
        '
        Me.pic.Location = New System.Drawing.Point(830, 92)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(90, 48)
        Me.pic.TabIndex = 68
        Me.pic.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'ProductPicture
        '
        Me.ProductPicture.Location = New System.Drawing.Point(830, 144)
        Me.ProductPicture.Name = "ProductPicture"
        Me.ProductPicture.Size = New System.Drawing.Size(90, 48)
        Me.ProductPicture.TabIndex = 69
        Me.ProductPicture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ProductPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'grdProduct
        '
        Me.grdProduct.Location = New System.Drawing.Point(8, 330)
        Me.grdProduct.Name = "grdProduct"
        Me.grdProduct.Size = New System.Drawing.Size(606, 226)
        Me.grdProduct.TabIndex = 70
        Me.grdProduct.MainView = Me.grdProductView
        '
        'grdProductView
        '
        Me.grdProductView.GridControl = Me.grdProduct
        Me.grdProductView.Name = "grdProductView"
        '
        'GridControl2
        '
        Me.GridControl2.Location = New System.Drawing.Point(620, 330)
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(300, 226)
        Me.GridControl2.TabIndex = 73
        Me.GridControl2.MainView = Me.GridView2
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        '
        'frmProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(928, 686)
        Me.Controls.Add(Me.MetroToolbar1)
        Me.Controls.Add(Me.btnProductType)
        Me.Controls.Add(Me.lblProductCode)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.txtProductCode)
        Me.Controls.Add(Me.txtProduct)
        Me.Controls.Add(Me.txtProductName)
        Me.Controls.Add(Me.txtShortName)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtItemCode)
        Me.Controls.Add(Me.txtBarcode)
        Me.Controls.Add(Me.TxtProductBarcode)
        Me.Controls.Add(Me.txtItemAlias)
        Me.Controls.Add(Me.txtSecondName)
        Me.Controls.Add(Me.txtHSNCode)
        Me.Controls.Add(Me.txtUnit)
        Me.Controls.Add(Me.txtPurchaseRate)
        Me.Controls.Add(Me.txtSaleRate)
        Me.Controls.Add(Me.txtPurchasePrice)
        Me.Controls.Add(Me.txtSalesPrice)
        Me.Controls.Add(Me.txtMRP)
        Me.Controls.Add(Me.txtPMPP)
        Me.Controls.Add(Me.txtPMGR)
        Me.Controls.Add(Me.txtMinStock)
        Me.Controls.Add(Me.txtOpeningStock)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.cmbCategory)
        Me.Controls.Add(Me.cmbTax)
        Me.Controls.Add(Me.cmbUnit)
        Me.Controls.Add(Me.cmbBrand)
        Me.Controls.Add(Me.cmbType)
        Me.Controls.Add(Me.cmbvansales)
        Me.Controls.Add(Me.cbProductAlpha)
        Me.Controls.Add(Me.cbOpration)
        Me.Controls.Add(Me.cbSecondOpration)
        Me.Controls.Add(Me.chkNewProduct)
        Me.Controls.Add(Me.ChkShortage)
        Me.Controls.Add(Me.ChkLooseQty)
        Me.Controls.Add(Me.ChkSerialNo)
        Me.Controls.Add(Me.ChkNonSaleable)
        Me.Controls.Add(Me.ChkQtyAddition)
        Me.Controls.Add(Me.chkExpenseItem)
        Me.Controls.Add(Me.ShowPictureCheckBox)
        Me.Controls.Add(Me.ChkShowBarcode)
        Me.Controls.Add(Me.Chk_Frame)
        Me.Controls.Add(Me.ceShowInPortal)
        Me.Controls.Add(Me.ceMakeAvailableOnCredit)
        Me.Controls.Add(Me.ceMakeAvailableOnCash)
        Me.Controls.Add(Me.ceEnableScriptMode)
        Me.Controls.Add(Me.bbtnNew)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSaveNew)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.bbtnCategory)
        Me.Controls.Add(Me.bbtnDelete)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.btnDeleteImg)
        Me.Controls.Add(Me.CopyButton)
        Me.Controls.Add(Me.gcArea)
        Me.Controls.Add(Me.gcCustomField)
        Me.Controls.Add(Me.gcDimension)
        Me.Controls.Add(Me.lblProductImage)
        Me.Controls.Add(Me.Label161)
        Me.Controls.Add(Me.lblRecordCount)
        Me.Controls.Add(Me.picProduct)
        Me.Controls.Add(Me.pic)
        Me.Controls.Add(Me.ProductPicture)
        Me.Controls.Add(Me.grdProduct)
        Me.Controls.Add(Me.GridControl2)
        Me.KeyPreview = True
        Me.Name = "frmProduct"
        Me.Text = "Product"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
