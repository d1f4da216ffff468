Partial Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent assigns it, so nothing may use
    ''' the controls before this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gpEmployee = New System.Windows.Forms.GroupBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.chkIsActive = New System.Windows.Forms.CheckBox()
        Me.lblEmployeeStateName = New System.Windows.Forms.Label()
        Me.txtEmployeeStateName = New System.Windows.Forms.TextBox()
        Me.cbEmployeeState = New System.Windows.Forms.ComboBox()
        Me.cbEmployeeRole = New System.Windows.Forms.ComboBox()
        Me.txtEmployeePhone = New System.Windows.Forms.TextBox()
        Me.txtEmployeeEmail = New System.Windows.Forms.TextBox()
        Me.txtEmployeeAddress = New System.Windows.Forms.TextBox()
        Me.txtEmployeeLastName = New System.Windows.Forms.TextBox()
        Me.lblEmployeeState = New System.Windows.Forms.Label()
        Me.lblEmployeePhone = New System.Windows.Forms.Label()
        Me.lblEmployeeEmail = New System.Windows.Forms.Label()
        Me.lblEmployeeLastName = New System.Windows.Forms.Label()
        Me.lblEmployeeFirstName = New System.Windows.Forms.Label()
        Me.lblEmployeeRole = New System.Windows.Forms.Label()
        Me.gpDatagrid = New System.Windows.Forms.GroupBox()
        Me.gridEmployee = New DevExpress.XtraGrid.GridControl()
        Me.viewEmployee = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnResetSearch = New System.Windows.Forms.Button()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.lblCriteria0 = New System.Windows.Forms.Label()
        Me.lblCriteria1 = New System.Windows.Forms.Label()
        Me.lblCriteria2 = New System.Windows.Forms.Label()
        Me.txtCriteria1 = New System.Windows.Forms.TextBox()
        Me.MetroToolbar = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelX()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCopy = New DevComponents.DotNetBar.ButtonItem()
        Me.btnEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRestore = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrintRecord = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrintList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExport = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExportPdf = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExportExcel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNavigate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrevious = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNext = New DevComponents.DotNetBar.ButtonItem()
        Me.btnHelp = New DevComponents.DotNetBar.ButtonItem()
        Me.btnClose = New DevComponents.DotNetBar.ButtonItem()
        Me.gpEmployee.SuspendLayout()
        Me.gpDatagrid.SuspendLayout()
        CType(Me.gridEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MetroToolbar.SuspendLayout()
        Me.txtEmployeeNumber = New System.Windows.Forms.TextBox()
        Me.chkAutoNumber = New System.Windows.Forms.CheckBox()
        Me.cboDepartment = New System.Windows.Forms.ComboBox()
        Me.txtMobile = New System.Windows.Forms.TextBox()
        Me.txtSalary = New System.Windows.Forms.TextBox()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.SearchPanel = New System.Windows.Forms.Panel()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.pnlCommands = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'gpEmployee
        '
        Me.gpEmployee.AccessibleName = ""
        Me.gpEmployee.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.gpEmployee.BackColor = System.Drawing.Color.Transparent
        Me.gpEmployee.Controls.Add(Me.btnCancel)
        Me.gpEmployee.Controls.Add(Me.btnSave)
        Me.gpEmployee.Controls.Add(Me.chkIsActive)
        Me.gpEmployee.Controls.Add(Me.lblEmployeeStateName)
        Me.gpEmployee.Controls.Add(Me.txtEmployeeStateName)
        Me.gpEmployee.Controls.Add(Me.cbEmployeeState)
        Me.gpEmployee.Controls.Add(Me.cbEmployeeRole)
        Me.gpEmployee.Controls.Add(Me.txtEmployeePhone)
        Me.gpEmployee.Controls.Add(Me.txtEmployeeEmail)
        Me.gpEmployee.Controls.Add(Me.txtEmployeeAddress)
        Me.gpEmployee.Controls.Add(Me.txtEmployeeLastName)
        Me.gpEmployee.Controls.Add(Me.lblEmployeeState)
        Me.gpEmployee.Controls.Add(Me.lblEmployeePhone)
        Me.gpEmployee.Controls.Add(Me.lblEmployeeEmail)
        Me.gpEmployee.Controls.Add(Me.lblEmployeeLastName)
        Me.gpEmployee.Controls.Add(Me.lblEmployeeFirstName)
        Me.gpEmployee.Controls.Add(Me.lblEmployeeRole)
        Me.gpEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gpEmployee.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpEmployee.Location = New System.Drawing.Point(1, 43)
        Me.gpEmployee.Name = "gpEmployee"
        Me.gpEmployee.Size = New System.Drawing.Size(490, 262)
        Me.gpEmployee.TabIndex = 0
        Me.gpEmployee.TabStop = False
        Me.gpEmployee.Text = "Empleado"
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Location = New System.Drawing.Point(180, 223)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(30, 27)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.TabStop = False
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Location = New System.Drawing.Point(146, 223)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(30, 27)
        Me.btnSave.TabIndex = 1
        Me.btnSave.TabStop = False
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'chkIsActive
        '
        Me.chkIsActive.AutoSize = True
        Me.chkIsActive.Enabled = False
        Me.chkIsActive.Location = New System.Drawing.Point(15, 234)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Size = New System.Drawing.Size(55, 16)
        Me.chkIsActive.TabIndex = 11
        Me.chkIsActive.Text = "Activo"
        Me.chkIsActive.UseVisualStyleBackColor = True
        '
        'lblEmployeeStateName
        '
        Me.lblEmployeeStateName.AutoSize = True
        Me.lblEmployeeStateName.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeStateName.ForeColor = System.Drawing.Color.DimGray
        Me.lblEmployeeStateName.Location = New System.Drawing.Point(3, 108)
        Me.lblEmployeeStateName.Name = "lblEmployeeStateName"
        Me.lblEmployeeStateName.Size = New System.Drawing.Size(89, 15)
        Me.lblEmployeeStateName.TabIndex = 31
        Me.lblEmployeeStateName.Text = "Ciudad"
        '
        'txtEmployeeStateName
        '
        Me.txtEmployeeStateName.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeStateName.Location = New System.Drawing.Point(15, 124)
        Me.txtEmployeeStateName.MaxLength = 50
        Me.txtEmployeeStateName.Name = "txtEmployeeStateName"
        Me.txtEmployeeStateName.Size = New System.Drawing.Size(158, 20)
        Me.txtEmployeeStateName.TabIndex = 9
        '
        'cbEmployeeState
        '
        Me.cbEmployeeState.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEmployeeState.FormattingEnabled = True
        Me.cbEmployeeState.Location = New System.Drawing.Point(15, 193)
        Me.cbEmployeeState.MaxLength = 50
        Me.cbEmployeeState.Name = "cbEmployeeState"
        Me.cbEmployeeState.Size = New System.Drawing.Size(156, 21)
        Me.cbEmployeeState.TabIndex = 10
        '
        'cbEmployeeRole
        '
        Me.cbEmployeeRole.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEmployeeRole.FormattingEnabled = True
        Me.cbEmployeeRole.Location = New System.Drawing.Point(15, 81)
        Me.cbEmployeeRole.MaxLength = 50
        Me.cbEmployeeRole.Name = "cbEmployeeRole"
        Me.cbEmployeeRole.Size = New System.Drawing.Size(190, 21)
        Me.cbEmployeeRole.TabIndex = 5
        '
        'txtEmployeePhone
        '
        Me.txtEmployeePhone.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeePhone.Location = New System.Drawing.Point(15, 168)
        Me.txtEmployeePhone.MaxLength = 50
        Me.txtEmployeePhone.Name = "txtEmployeePhone"
        Me.txtEmployeePhone.Size = New System.Drawing.Size(156, 20)
        Me.txtEmployeePhone.TabIndex = 8
        '
        'txtEmployeeEmail
        '
        Me.txtEmployeeEmail.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeEmail.Location = New System.Drawing.Point(213, 81)
        Me.txtEmployeeEmail.MaxLength = 50
        Me.txtEmployeeEmail.Name = "txtEmployeeEmail"
        Me.txtEmployeeEmail.Size = New System.Drawing.Size(190, 20)
        Me.txtEmployeeEmail.TabIndex = 6
        '
        'txtEmployeeAddress
        '
        Me.txtEmployeeAddress.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeAddress.Location = New System.Drawing.Point(213, 37)
        Me.txtEmployeeAddress.MaxLength = 50
        Me.txtEmployeeAddress.Name = "txtEmployeeAddress"
        Me.txtEmployeeAddress.Size = New System.Drawing.Size(190, 20)
        Me.txtEmployeeAddress.TabIndex = 4
        '
        'txtEmployeeLastName
        '
        Me.txtEmployeeLastName.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployeeLastName.Location = New System.Drawing.Point(15, 37)
        Me.txtEmployeeLastName.MaxLength = 50
        Me.txtEmployeeLastName.Name = "txtEmployeeLastName"
        Me.txtEmployeeLastName.Size = New System.Drawing.Size(190, 20)
        Me.txtEmployeeLastName.TabIndex = 3
        '
        'lblEmployeeState
        '
        Me.lblEmployeeState.AutoSize = True
        Me.lblEmployeeState.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeState.ForeColor = System.Drawing.Color.DimGray
        Me.lblEmployeeState.Location = New System.Drawing.Point(3, 173)
        Me.lblEmployeeState.Name = "lblEmployeeState"
        Me.lblEmployeeState.Size = New System.Drawing.Size(89, 15)
        Me.lblEmployeeState.TabIndex = 25
        Me.lblEmployeeState.Text = "Estado"
        '
        'lblEmployeePhone
        '
        Me.lblEmployeePhone.AutoSize = True
        Me.lblEmployeePhone.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeePhone.ForeColor = System.Drawing.Color.DimGray
        Me.lblEmployeePhone.Location = New System.Drawing.Point(3, 151)
        Me.lblEmployeePhone.Name = "lblEmployeePhone"
        Me.lblEmployeePhone.Size = New System.Drawing.Size(89, 15)
        Me.lblEmployeePhone.TabIndex = 24
        Me.lblEmployeePhone.Text = "Teléfono"
        '
        'lblEmployeeEmail
        '
        Me.lblEmployeeEmail.AutoSize = True
        Me.lblEmployeeEmail.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeEmail.ForeColor = System.Drawing.Color.DimGray
        Me.lblEmployeeEmail.Location = New System.Drawing.Point(213, 65)
        Me.lblEmployeeEmail.Name = "lblEmployeeEmail"
        Me.lblEmployeeEmail.Size = New System.Drawing.Size(89, 15)
        Me.lblEmployeeEmail.TabIndex = 23
        Me.lblEmployeeEmail.Text = "Correo"
        '
        'lblEmployeeLastName
        '
        Me.lblEmployeeLastName.AutoSize = True
        Me.lblEmployeeLastName.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeLastName.ForeColor = System.Drawing.Color.DimGray
        Me.lblEmployeeLastName.Location = New System.Drawing.Point(15, 21)
        Me.lblEmployeeLastName.Name = "lblEmployeeLastName"
        Me.lblEmployeeLastName.Size = New System.Drawing.Size(89, 15)
        Me.lblEmployeeLastName.TabIndex = 22
        Me.lblEmployeeLastName.Text = "Apellido"
        '
        'lblEmployeeFirstName
        '
        Me.lblEmployeeFirstName.AutoSize = True
        Me.lblEmployeeFirstName.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeFirstName.ForeColor = System.Drawing.Color.DimGray
        Me.lblEmployeeFirstName.Location = New System.Drawing.Point(213, 21)
        Me.lblEmployeeFirstName.Name = "lblEmployeeFirstName"
        Me.lblEmployeeFirstName.Size = New System.Drawing.Size(89, 15)
        Me.lblEmployeeFirstName.TabIndex = 21
        Me.lblEmployeeFirstName.Text = "Nombre"
        '
        'lblEmployeeRole
        '
        Me.lblEmployeeRole.AutoSize = True
        Me.lblEmployeeRole.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeRole.ForeColor = System.Drawing.Color.DimGray
        Me.lblEmployeeRole.Location = New System.Drawing.Point(15, 65)
        Me.lblEmployeeRole.Name = "lblEmployeeRole"
        Me.lblEmployeeRole.Size = New System.Drawing.Size(89, 15)
        Me.lblEmployeeRole.TabIndex = 20
        Me.lblEmployeeRole.Text = "Rol"
        '
        'gpDatagrid
        '
        Me.gpDatagrid.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.gpDatagrid.BackColor = System.Drawing.Color.Transparent
        Me.gpDatagrid.Controls.Add(Me.gridEmployee)
        Me.gpDatagrid.Controls.Add(Me.btnResetSearch)
        Me.gpDatagrid.Controls.Add(Me.btnFilter)
        Me.gpDatagrid.Controls.Add(Me.lblCriteria0)
        Me.gpDatagrid.Controls.Add(Me.lblCriteria1)
        Me.gpDatagrid.Controls.Add(Me.lblCriteria2)
        Me.gpDatagrid.Controls.Add(Me.txtCriteria1)
        Me.gpDatagrid.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpDatagrid.Location = New System.Drawing.Point(492, 43)
        Me.gpDatagrid.Name = "gpDatagrid"
        Me.gpDatagrid.Size = New System.Drawing.Size(874, 262)
        Me.gpDatagrid.TabIndex = 1
        Me.gpDatagrid.TabStop = False
        Me.gpDatagrid.Text = "Lista de empleados"
        '
        'gridEmployee
        '
        Me.gridEmployee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridEmployee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gridEmployee.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(0, 3, 5, 3)
        Me.gridEmployee.Location = New System.Drawing.Point(3, 76)
        Me.gridEmployee.MainView = Me.viewEmployee
        Me.gridEmployee.Name = "gridEmployee"
        Me.gridEmployee.Size = New System.Drawing.Size(871, 181)
        Me.gridEmployee.TabIndex = 2
        Me.gridEmployee.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.viewEmployee})
        '
        'viewEmployee
        '
        Me.viewEmployee.Appearance.Empty.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.viewEmployee.Appearance.Empty.Options.UseFont = True
        Me.viewEmployee.Appearance.Row.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.viewEmployee.Appearance.Row.Options.UseFont = True
        Me.viewEmployee.Appearance.RowSeparator.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.viewEmployee.Appearance.RowSeparator.Options.UseFont = True
        Me.viewEmployee.FixedLineWidth = 3
        Me.viewEmployee.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.viewEmployee.GridControl = Me.gridEmployee
        Me.viewEmployee.Name = "viewEmployee"
        Me.viewEmployee.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.viewEmployee.OptionsBehavior.ReadOnly = True
        Me.viewEmployee.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.viewEmployee.OptionsView.ColumnAutoWidth = False
        Me.viewEmployee.OptionsView.ShowFooter = True
        Me.viewEmployee.OptionsView.ShowGroupPanel = False
        Me.viewEmployee.OptionsView.ShowIndicator = False
        Me.viewEmployee.RowHeight = 20
        '
        'btnResetSearch
        '
        Me.btnResetSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnResetSearch.Location = New System.Drawing.Point(792, 44)
        Me.btnResetSearch.Name = "btnResetSearch"
        Me.btnResetSearch.Size = New System.Drawing.Size(27, 27)
        Me.btnResetSearch.TabIndex = 9
        Me.btnResetSearch.UseVisualStyleBackColor = False
        '
        'btnFilter
        '
        Me.btnFilter.Location = New System.Drawing.Point(710, 44)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(76, 27)
        Me.btnFilter.Text = "Filtrar"
        '
        'lblCriteria0
        '
        Me.lblCriteria0.AutoSize = True
        Me.lblCriteria0.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria0.Location = New System.Drawing.Point(3, 21)
        Me.lblCriteria0.Name = "lblCriteria0"
        Me.lblCriteria0.Size = New System.Drawing.Size(107, 15)
        Me.lblCriteria0.TabIndex = 24
        Me.lblCriteria0.Text = "Campo a buscar"
        '
        'lblCriteria1
        '
        Me.lblCriteria1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblCriteria1.AutoSize = True
        Me.lblCriteria1.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria1.ForeColor = System.Drawing.Color.Gray
        Me.lblCriteria1.Location = New System.Drawing.Point(216, 21)
        Me.lblCriteria1.Name = "lblCriteria1"
        Me.lblCriteria1.Size = New System.Drawing.Size(107, 15)
        Me.lblCriteria1.TabIndex = 23
        Me.lblCriteria1.Text = "Campo a buscar"
        '
        'lblCriteria2
        '
        Me.lblCriteria2.AutoSize = True
        Me.lblCriteria2.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria2.ForeColor = System.Drawing.Color.DimGray
        Me.lblCriteria2.Location = New System.Drawing.Point(430, 21)
        Me.lblCriteria2.Name = "lblCriteria2"
        Me.lblCriteria2.Size = New System.Drawing.Size(107, 15)
        Me.lblCriteria2.TabIndex = 21
        Me.lblCriteria2.Text = "Campo a buscar"
        '
        'txtCriteria1
        '
        Me.txtCriteria1.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCriteria1.Location = New System.Drawing.Point(3, 38)
        Me.txtCriteria1.Name = "txtCriteria1"
        Me.txtCriteria1.Size = New System.Drawing.Size(783, 20)
        Me.txtCriteria1.TabIndex = 1
        '
        'MetroToolbar
        '
        Me.MetroToolbar.BackColor = System.Drawing.Color.Transparent
        Me.MetroToolbar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroToolbar.ContainerControlProcessDialogKey = True
        Me.MetroToolbar.Controls.Add(Me.LabelItem1)
        Me.MetroToolbar.Cursor = System.Windows.Forms.Cursors.Default
        Me.MetroToolbar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MetroToolbar.DragDropSupport = True
        Me.MetroToolbar.Expanded = True
        Me.MetroToolbar.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetroToolbar.ForeColor = System.Drawing.Color.DimGray
        Me.MetroToolbar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnAdd, Me.btnCopy, Me.btnEdit, Me.btnDelete, Me.btnRestore, Me.btnPrint, Me.btnExport, Me.btnNavigate, Me.btnHelp, Me.btnClose})
        Me.MetroToolbar.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.MetroToolbar.Location = New System.Drawing.Point(0, 305)
        Me.MetroToolbar.Name = "MetroToolbar"
        Me.MetroToolbar.Size = New System.Drawing.Size(1367, 62)
        Me.MetroToolbar.TabIndex = 2
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.Transparent
        Me.LabelItem1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelItem1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelItem1.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.Size = New System.Drawing.Size(1367, 62)
        Me.LabelItem1.TabIndex = 0
        Me.LabelItem1.Text = "Empleados"
        Me.LabelItem1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnAdd
        '
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Text = "Agregar"
        '
        'btnCopy
        '
        Me.btnCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopy.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Text = "Copiar"
        '
        'btnEdit
        '
        Me.btnEdit.BeginGroup = True
        Me.btnEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEdit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Text = "Editar"
        '
        'btnDelete
        '
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Text = "Borrar"
        '
        'btnRestore
        '
        Me.btnRestore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRestore.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnRestore.Name = "btnRestore"
        Me.btnRestore.Text = "Restaurar"
        '
        'btnPrint
        '
        Me.btnPrint.BeginGroup = True
        Me.btnPrint.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPrintRecord, Me.btnPrintList})
        Me.btnPrint.SubItemsExpandWidth = 14
        Me.btnPrint.Text = "Imprimir"
        Me.btnPrint.AutoExpandOnClick = True
        '
        'btnPrintRecord
        '
        Me.btnPrintRecord.Name = "btnPrintRecord"
        Me.btnPrintRecord.Text = ""
        '
        'btnPrintList
        '
        Me.btnPrintList.Name = "btnPrintList"
        Me.btnPrintList.Text = ""
        '
        'btnExport
        '
        Me.btnExport.BeginGroup = True
        Me.btnExport.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnExport.Name = "btnExport"
        Me.btnExport.PersonalizedMenus = DevComponents.DotNetBar.ePersonalizedMenus.Both
        Me.btnExport.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnExportPdf, Me.btnExportExcel})
        Me.btnExport.SubItemsExpandWidth = 14
        Me.btnExport.Text = "Exportar"
        Me.btnExport.AutoExpandOnClick = True
        '
        'btnExportPdf
        '
        Me.btnExportPdf.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnExportPdf.Name = "btnExportPdf"
        Me.btnExportPdf.Text = ""
        '
        'btnExportExcel
        '
        Me.btnExportExcel.Enabled = False
        Me.btnExportExcel.Name = "btnExportExcel"
        Me.btnExportExcel.Text = ""
        '
        'btnNavigate
        '
        Me.btnNavigate.BeginGroup = True
        Me.btnNavigate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNavigate.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnNavigate.Name = "btnNavigate"
        Me.btnNavigate.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPrevious, Me.btnNext})
        Me.btnNavigate.SubItemsExpandWidth = 14
        Me.btnNavigate.Text = ""
        Me.btnNavigate.AutoExpandOnClick = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrevious.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Text = "Anterior"
        '
        'btnNext
        '
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Text = "Siguente"
        '
        'btnHelp
        '
        Me.btnHelp.BeginGroup = True
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Text = "Ayuda"
        '
        'btnClose
        '
        Me.btnClose.BeginGroup = True
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "Cerrar"
        '
        'frmEmployee
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1367, 367)
        Me.Controls.Add(Me.MetroToolbar)
        Me.Controls.Add(Me.gpDatagrid)
        Me.Controls.Add(Me.gpEmployee)
        Me.Font = New System.Drawing.Font("PT Sans", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Name = "frmEmployee"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Empleados"
        Me.gpEmployee.ResumeLayout(False)
        Me.gpEmployee.PerformLayout()
        '
        'txtEmployeeNumber
        '
        Me.txtEmployeeNumber.Location = New System.Drawing.Point(12, 8)
        Me.txtEmployeeNumber.Name = "txtEmployeeNumber"
        Me.txtEmployeeNumber.Size = New System.Drawing.Size(220, 24)
        Me.pnlCommands.Controls.Add(Me.txtEmployeeNumber)
        '
        'chkAutoNumber
        '
        Me.chkAutoNumber.Location = New System.Drawing.Point(242, 8)
        Me.chkAutoNumber.Name = "chkAutoNumber"
        Me.chkAutoNumber.Size = New System.Drawing.Size(220, 24)
        Me.pnlCommands.Controls.Add(Me.chkAutoNumber)
        '
        'cboDepartment
        '
        Me.cboDepartment.Location = New System.Drawing.Point(472, 8)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(220, 24)
        Me.pnlCommands.Controls.Add(Me.cboDepartment)
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(702, 8)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(220, 24)
        Me.pnlCommands.Controls.Add(Me.txtMobile)
        '
        'txtSalary
        '
        Me.txtSalary.Location = New System.Drawing.Point(932, 8)
        Me.txtSalary.Name = "txtSalary"
        Me.txtSalary.Size = New System.Drawing.Size(220, 24)
        Me.pnlCommands.Controls.Add(Me.txtSalary)
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(12, 4)
        Me.lblCount.Name = "lblCount"
        Me.SearchPanel.Controls.Add(Me.lblCount)
        '
        'SearchPanel
        '
        Me.SearchPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SearchPanel.Name = "SearchPanel"
        Me.SearchPanel.Size = New System.Drawing.Size(490, 28)
        '
        'pnlHeader
        '
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(490, 4)
        '
        'pnlCommands
        '
        Me.pnlCommands.Location = New System.Drawing.Point(1, 305)
        Me.pnlCommands.Name = "pnlCommands"
        Me.pnlCommands.Size = New System.Drawing.Size(1366, 36)
        Me.Controls.Add(Me.pnlCommands)
        Me.Controls.Add(Me.SearchPanel)
        Me.Controls.Add(Me.pnlHeader)
        '
        'The shortcut keys read the tool bar items whose actions they run under these names
        '
        Me.NewButton = Me.btnAdd
        Me.EditButton = Me.btnEdit
        Me.DeleteButton = Me.btnDelete
        Me.PrintButton = Me.btnPrint
        Me.ExportButton = Me.btnExport
        Me.CloseButton = Me.btnClose
        Me.gpDatagrid.ResumeLayout(False)
        Me.gpDatagrid.PerformLayout()
        CType(Me.gridEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MetroToolbar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpEmployee As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents chkIsActive As System.Windows.Forms.CheckBox
    Friend WithEvents lblEmployeeStateName As System.Windows.Forms.Label
    Friend WithEvents txtEmployeeStateName As System.Windows.Forms.TextBox
    Friend WithEvents cbEmployeeState As System.Windows.Forms.ComboBox
    Friend WithEvents cbEmployeeRole As System.Windows.Forms.ComboBox
    Friend WithEvents txtEmployeePhone As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeeEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeeAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtEmployeeLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblEmployeeState As System.Windows.Forms.Label
    Friend WithEvents lblEmployeePhone As System.Windows.Forms.Label
    Friend WithEvents lblEmployeeEmail As System.Windows.Forms.Label
    Friend WithEvents lblEmployeeLastName As System.Windows.Forms.Label
    Friend WithEvents lblEmployeeFirstName As System.Windows.Forms.Label
    Friend WithEvents lblEmployeeRole As System.Windows.Forms.Label
    Friend WithEvents gpDatagrid As System.Windows.Forms.GroupBox
    Friend WithEvents gridEmployee As DevExpress.XtraGrid.GridControl
    Friend WithEvents viewEmployee As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnResetSearch As System.Windows.Forms.Button
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents lblCriteria0 As System.Windows.Forms.Label
    Friend WithEvents lblCriteria1 As System.Windows.Forms.Label
    Friend WithEvents lblCriteria2 As System.Windows.Forms.Label
    Friend WithEvents txtCriteria1 As System.Windows.Forms.TextBox
    Friend WithEvents MetroToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCopy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRestore As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintRecord As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrintList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExport As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExportPdf As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnExportExcel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNavigate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnPrevious As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNext As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtEmployeeNumber As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoNumber As System.Windows.Forms.CheckBox
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtSalary As System.Windows.Forms.TextBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents SearchPanel As System.Windows.Forms.Panel
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlCommands As System.Windows.Forms.Panel
End Class
