Partial Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReceivedMain))
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.Toolbar = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LoadItem = New DevComponents.DotNetBar.ButtonItem()
        Me.SaveItem = New DevComponents.DotNetBar.ButtonItem()
        Me.PrintItem = New DevComponents.DotNetBar.ButtonItem()
        Me.DeleteItem = New DevComponents.DotNetBar.ButtonItem()
        Me.EditItem = New DevComponents.DotNetBar.ButtonItem()
        Me.InsertItem = New DevComponents.DotNetBar.ButtonItem()
        Me.RefreshItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ExportExcelItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ZoomInItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ZoomOutItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ZoomItem = New DevComponents.DotNetBar.ButtonItem()
        Me.NavFirstItem = New DevComponents.DotNetBar.ButtonItem()
        Me.NavPreviousItem = New DevComponents.DotNetBar.ButtonItem()
        Me.NavNextItem = New DevComponents.DotNetBar.ButtonItem()
        Me.NavLastItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ApplyFilterItem = New DevComponents.DotNetBar.ButtonItem()
        Me.DeleteFilterItem = New DevComponents.DotNetBar.ButtonItem()
        Me.SearchItem = New DevComponents.DotNetBar.ButtonItem()
        Me.SearchFirstItem = New DevComponents.DotNetBar.ButtonItem()
        Me.SearchPreviousItem = New DevComponents.DotNetBar.ButtonItem()
        Me.SearchNextItem = New DevComponents.DotNetBar.ButtonItem()
        Me.ViewPrintItem = New DevComponents.DotNetBar.ButtonItem()
        Me.FilterIncludeGroupBox = New System.Windows.Forms.GroupBox()
        Me.FilterDateGroupBox = New System.Windows.Forms.GroupBox()
        Me.FilterDateBtn = New System.Windows.Forms.Button()
        Me.FilterEndDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.FilterEndTimeLabel = New System.Windows.Forms.Label()
        Me.FilterStartDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.FilterStartTimeLabel = New System.Windows.Forms.Label()
        Me.ApplicationCheckBox = New System.Windows.Forms.CheckBox()
        Me.FilterGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ApplyFilterBtn = New System.Windows.Forms.Button()
        Me.EndDateLbl = New System.Windows.Forms.Label()
        Me.StartDateTB = New System.Windows.Forms.Label()
        Me.FilterTB = New System.Windows.Forms.TextBox()
        Me.lblRecordCount = New System.Windows.Forms.Label()
        Me.lblCountTail = New System.Windows.Forms.Label()
        Me.cDonVi = New System.Windows.Forms.ComboBox()
        Me.cboUser = New System.Windows.Forms.ComboBox()
        Me.cNhomNCC = New System.Windows.Forms.ComboBox()
        Me.chkTaxView = New System.Windows.Forms.CheckBox()
        Me.Toolbar.SuspendLayout()
        Me.FilterIncludeGroupBox.SuspendLayout()
        Me.FilterDateGroupBox.SuspendLayout()
        CType(Me.FilterGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Toolbar
        '
        Me.Toolbar.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Toolbar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Toolbar.ContainerControlProcessDialogKey = True
        Me.Toolbar.Controls.Add(Me.LabelX1)
        Me.Toolbar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Toolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.Toolbar.DragDropSupport = True
        Me.Toolbar.DrawFocusRectangle = False
        Me.Toolbar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar.ForeColor = System.Drawing.Color.Black
        Me.Toolbar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LoadItem, Me.SaveItem, Me.PrintItem, Me.DeleteItem, Me.EditItem, Me.InsertItem, Me.RefreshItem, Me.ExportExcelItem, Me.ZoomInItem, Me.ZoomOutItem, Me.ApplyFilterItem, Me.SearchFirstItem, Me.ViewPrintItem})
        Me.Toolbar.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.Toolbar.Location = New System.Drawing.Point(0, 0)
        Me.Toolbar.Name = "Toolbar"
        Me.Toolbar.Size = New System.Drawing.Size(981, 41)
        Me.Toolbar.TabIndex = 0
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.DarkOrange
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(0, 41)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(106, 42)
        Me.LabelX1.TabIndex = 2
        Me.LabelX1.Text = "Filtros"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LoadItem
        '
        Me.LoadItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LoadItem.Image = CType(resources.GetObject("LoadItem.Image"), System.Drawing.Image)
        Me.LoadItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.LoadItem.Name = "LoadItem"
        Me.LoadItem.Text = "Nuevo"
        Me.LoadItem.Visible = False
        '
        'SaveItem
        '
        Me.SaveItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveItem.Image = CType(resources.GetObject("SaveItem.Image"), System.Drawing.Image)
        Me.SaveItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.Text = "Guardar"
        Me.SaveItem.Visible = False
        '
        'PrintItem
        '
        Me.PrintItem.BeginGroup = True
        Me.PrintItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PrintItem.Image = CType(resources.GetObject("PrintItem.Image"), System.Drawing.Image)
        Me.PrintItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.Text = "Imprimir"
        '
        'DeleteItem
        '
        Me.DeleteItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DeleteItem.Image = CType(resources.GetObject("DeleteItem.Image"), System.Drawing.Image)
        Me.DeleteItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.Text = "Eliminar"
        '
        'EditItem
        '
        Me.EditItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EditItem.Image = CType(resources.GetObject("EditItem.Image"), System.Drawing.Image)
        Me.EditItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.EditItem.Name = "EditItem"
        Me.EditItem.Text = "Editar"
        '
        'InsertItem
        '
        Me.InsertItem.BeginGroup = True
        Me.InsertItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InsertItem.Image = CType(resources.GetObject("InsertItem.Image"), System.Drawing.Image)
        Me.InsertItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.InsertItem.Name = "InsertItem"
        Me.InsertItem.Text = "Insertar"
        '
        'RefreshItem
        '
        Me.RefreshItem.BeginGroup = True
        Me.RefreshItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RefreshItem.Image = CType(resources.GetObject("RefreshItem.Image"), System.Drawing.Image)
        Me.RefreshItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.SubItemsExpandWidth = 14
        Me.RefreshItem.Text = "Refrescar"
        Me.RefreshItem.Visible = False
        '
        'ExportExcelItem
        '
        Me.ExportExcelItem.BeginGroup = True
        Me.ExportExcelItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExportExcelItem.Image = CType(resources.GetObject("ExportExcelItem.Image"), System.Drawing.Image)
        Me.ExportExcelItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ExportExcelItem.Name = "ExportExcelItem"
        Me.ExportExcelItem.SubItemsExpandWidth = 14
        Me.ExportExcelItem.Text = "Exportar a Excel"
        Me.ExportExcelItem.Visible = False
        '
        'ZoomInItem
        '
        Me.ZoomInItem.BeginGroup = True
        Me.ZoomInItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZoomInItem.Image = CType(resources.GetObject("ZoomInItem.Image"), System.Drawing.Image)
        Me.ZoomInItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ZoomInItem.Name = "ZoomInItem"
        Me.ZoomInItem.Text = "Zoom +"
        Me.ZoomInItem.Visible = False
        '
        'ZoomOutItem
        '
        Me.ZoomOutItem.AutoExpandOnClick = True
        Me.ZoomOutItem.BeginGroup = True
        Me.ZoomOutItem.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ZoomOutItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZoomOutItem.Image = CType(resources.GetObject("ZoomOutItem.Image"), System.Drawing.Image)
        Me.ZoomOutItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ZoomOutItem.Name = "ZoomOutItem"
        Me.ZoomOutItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ZoomItem, Me.NavFirstItem, Me.NavPreviousItem, Me.NavNextItem, Me.NavLastItem})
        Me.ZoomOutItem.SubItemsExpandWidth = 14
        Me.ZoomOutItem.Text = "Zoom -"
        '
        'ZoomItem
        '
        Me.ZoomItem.Image = CType(resources.GetObject("ZoomItem.Image"), System.Drawing.Image)
        Me.ZoomItem.Name = "ZoomItem"
        Me.ZoomItem.Text = "Zoom"
        '
        'NavFirstItem
        '
        Me.NavFirstItem.Image = CType(resources.GetObject("NavFirstItem.Image"), System.Drawing.Image)
        Me.NavFirstItem.Name = "NavFirstItem"
        Me.NavFirstItem.Text = "Primero"
        '
        'NavPreviousItem
        '
        Me.NavPreviousItem.Image = CType(resources.GetObject("NavPreviousItem.Image"), System.Drawing.Image)
        Me.NavPreviousItem.Name = "NavPreviousItem"
        Me.NavPreviousItem.Text = "Anterior"
        '
        'NavNextItem
        '
        Me.NavNextItem.Image = CType(resources.GetObject("NavNextItem.Image"), System.Drawing.Image)
        Me.NavNextItem.Name = "NavNextItem"
        Me.NavNextItem.Text = "Siguiente"
        '
        'NavLastItem
        '
        Me.NavLastItem.Image = CType(resources.GetObject("NavLastItem.Image"), System.Drawing.Image)
        Me.NavLastItem.Name = "NavLastItem"
        Me.NavLastItem.Text = "Último"
        '
        'ApplyFilterItem
        '
        Me.ApplyFilterItem.BeginGroup = True
        Me.ApplyFilterItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ApplyFilterItem.Image = CType(resources.GetObject("ApplyFilterItem.Image"), System.Drawing.Image)
        Me.ApplyFilterItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ApplyFilterItem.Name = "ApplyFilterItem"
        Me.ApplyFilterItem.PersonalizedMenus = DevComponents.DotNetBar.ePersonalizedMenus.Both
        Me.ApplyFilterItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DeleteFilterItem, Me.SearchItem})
        Me.ApplyFilterItem.SubItemsExpandWidth = 14
        Me.ApplyFilterItem.Text = "Filtrar"
        '
        'DeleteFilterItem
        '
        Me.DeleteFilterItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DeleteFilterItem.Image = CType(resources.GetObject("DeleteFilterItem.Image"), System.Drawing.Image)
        Me.DeleteFilterItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.DeleteFilterItem.Name = "DeleteFilterItem"
        Me.DeleteFilterItem.Text = "Quitar filtro"
        '
        'SearchItem
        '
        Me.SearchItem.Checked = True
        Me.SearchItem.Image = CType(resources.GetObject("SearchItem.Image"), System.Drawing.Image)
        Me.SearchItem.Name = "SearchItem"
        Me.SearchItem.Text = "Buscar"
        '
        'SearchFirstItem
        '
        Me.SearchFirstItem.BeginGroup = True
        Me.SearchFirstItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SearchFirstItem.Image = CType(resources.GetObject("SearchFirstItem.Image"), System.Drawing.Image)
        Me.SearchFirstItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.SearchFirstItem.Name = "SearchFirstItem"
        Me.SearchFirstItem.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SearchPreviousItem, Me.SearchNextItem})
        Me.SearchFirstItem.SubItemsExpandWidth = 14
        Me.SearchFirstItem.Text = "Primero"
        Me.SearchFirstItem.Visible = False
        '
        'SearchPreviousItem
        '
        Me.SearchPreviousItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SearchPreviousItem.Image = CType(resources.GetObject("SearchPreviousItem.Image"), System.Drawing.Image)
        Me.SearchPreviousItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.SearchPreviousItem.Name = "SearchPreviousItem"
        Me.SearchPreviousItem.Text = "Anterior"
        '
        'SearchNextItem
        '
        Me.SearchNextItem.Image = CType(resources.GetObject("SearchNextItem.Image"), System.Drawing.Image)
        Me.SearchNextItem.Name = "SearchNextItem"
        Me.SearchNextItem.Text = "Siguiente"
        '
        'ViewPrintItem
        '
        Me.ViewPrintItem.BeginGroup = True
        Me.ViewPrintItem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ViewPrintItem.Image = CType(resources.GetObject("ViewPrintItem.Image"), System.Drawing.Image)
        Me.ViewPrintItem.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ViewPrintItem.Name = "ViewPrintItem"
        Me.ViewPrintItem.Text = "Imprimir"
        '
        'FilterIncludeGroupBox
        '
        Me.FilterIncludeGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterIncludeGroupBox.Controls.Add(Me.FilterDateGroupBox)
        Me.FilterIncludeGroupBox.Controls.Add(Me.ApplicationCheckBox)
        Me.FilterIncludeGroupBox.Controls.Add(Me.FilterGridControl)
        Me.FilterIncludeGroupBox.Controls.Add(Me.ApplyFilterBtn)
        Me.FilterIncludeGroupBox.Controls.Add(Me.EndDateLbl)
        Me.FilterIncludeGroupBox.Controls.Add(Me.StartDateTB)
        Me.FilterIncludeGroupBox.Controls.Add(Me.FilterTB)
        Me.FilterIncludeGroupBox.Font = New System.Drawing.Font("Segoe UI", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterIncludeGroupBox.Location = New System.Drawing.Point(15, 173)
        Me.FilterIncludeGroupBox.Name = "FilterIncludeGroupBox"
        Me.FilterIncludeGroupBox.Size = New System.Drawing.Size(954, 134)
        Me.FilterIncludeGroupBox.TabIndex = 10
        Me.FilterIncludeGroupBox.TabStop = False
        Me.FilterIncludeGroupBox.Text = "Filtro con selección"
        '
        'FilterDateGroupBox
        '
        Me.FilterDateGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterDateGroupBox.Controls.Add(Me.FilterDateBtn)
        Me.FilterDateGroupBox.Controls.Add(Me.FilterEndDateTimePicker)
        Me.FilterDateGroupBox.Controls.Add(Me.FilterEndTimeLabel)
        Me.FilterDateGroupBox.Controls.Add(Me.FilterStartDateTimePicker)
        Me.FilterDateGroupBox.Controls.Add(Me.FilterStartTimeLabel)
        Me.FilterDateGroupBox.Font = New System.Drawing.Font("Segoe UI", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterDateGroupBox.Location = New System.Drawing.Point(15, 42)
        Me.FilterDateGroupBox.Name = "FilterDateGroupBox"
        Me.FilterDateGroupBox.Size = New System.Drawing.Size(954, 125)
        Me.FilterDateGroupBox.TabIndex = 19
        Me.FilterDateGroupBox.TabStop = False
        Me.FilterDateGroupBox.Text = "Filtro de cabeceras"
        '
        'FilterDateBtn
        '
        Me.FilterDateBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterDateBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FilterDateBtn.FlatAppearance.BorderColor = System.Drawing.Color.DarkOrange
        Me.FilterDateBtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FilterDateBtn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterDateBtn.Image = CType(resources.GetObject("FilterDateBtn.Image"), System.Drawing.Image)
        Me.FilterDateBtn.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FilterDateBtn.Location = New System.Drawing.Point(820, 29)
        Me.FilterDateBtn.Name = "FilterDateBtn"
        Me.FilterDateBtn.Size = New System.Drawing.Size(116, 71)
        Me.FilterDateBtn.TabIndex = 15
        Me.FilterDateBtn.Text = "Añadir filtro"
        Me.FilterDateBtn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.FilterDateBtn.UseVisualStyleBackColor = True
        '
        'FilterEndDateTimePicker
        '
        Me.FilterEndDateTimePicker.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterEndDateTimePicker.Location = New System.Drawing.Point(633, 90)
        Me.FilterEndDateTimePicker.Name = "FilterEndDateTimePicker"
        Me.FilterEndDateTimePicker.Size = New System.Drawing.Size(180, 23)
        Me.FilterEndDateTimePicker.TabIndex = 13
        '
        'FilterEndTimeLabel
        '
        Me.FilterEndTimeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterEndTimeLabel.AutoSize = True
        Me.FilterEndTimeLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterEndTimeLabel.ForeColor = System.Drawing.Color.Black
        Me.FilterEndTimeLabel.Location = New System.Drawing.Point(633, 72)
        Me.FilterEndTimeLabel.Name = "FilterEndTimeLabel"
        Me.FilterEndTimeLabel.Size = New System.Drawing.Size(81, 13)
        Me.FilterEndTimeLabel.TabIndex = 14
        Me.FilterEndTimeLabel.Text = "Fecha Final"
        '
        'FilterStartDateTimePicker
        '
        Me.FilterStartDateTimePicker.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterStartDateTimePicker.Location = New System.Drawing.Point(633, 37)
        Me.FilterStartDateTimePicker.Name = "FilterStartDateTimePicker"
        Me.FilterStartDateTimePicker.Size = New System.Drawing.Size(180, 23)
        Me.FilterStartDateTimePicker.TabIndex = 9
        '
        'FilterStartTimeLabel
        '
        Me.FilterStartTimeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterStartTimeLabel.AutoSize = True
        Me.FilterStartTimeLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterStartTimeLabel.ForeColor = System.Drawing.Color.Black
        Me.FilterStartTimeLabel.Location = New System.Drawing.Point(633, 20)
        Me.FilterStartTimeLabel.Name = "FilterStartTimeLabel"
        Me.FilterStartTimeLabel.Size = New System.Drawing.Size(81, 13)
        Me.FilterStartTimeLabel.TabIndex = 9
        Me.FilterStartTimeLabel.Text = "Fecha Inicial"
        '
        'ApplicationCheckBox
        '
        Me.ApplicationCheckBox.AutoSize = True
        Me.ApplicationCheckBox.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApplicationCheckBox.Location = New System.Drawing.Point(482, 107)
        Me.ApplicationCheckBox.Name = "ApplicationCheckBox"
        Me.ApplicationCheckBox.Size = New System.Drawing.Size(181, 22)
        Me.ApplicationCheckBox.TabIndex = 18
        Me.ApplicationCheckBox.Text = "Recordar filtro"
        Me.ApplicationCheckBox.UseVisualStyleBackColor = True
        '
        'FilterGridControl
        '
        Me.FilterGridControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterGridControl.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FilterGridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.FilterGridControl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode2.RelationName = "GridLevel1"
        Me.FilterGridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode2})
        Me.FilterGridControl.Location = New System.Drawing.Point(17, 18)
        Me.FilterGridControl.MainView = Me.GridView
        Me.FilterGridControl.Name = "FilterGridControl"
        Me.FilterGridControl.Size = New System.Drawing.Size(590, 109)
        Me.FilterGridControl.TabIndex = 17
        Me.FilterGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.FocusedRow.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView.Appearance.FooterPanel.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GridView.Appearance.FooterPanel.Options.UseFont = True
        Me.GridView.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView.Appearance.Row.Options.UseFont = True
        Me.GridView.Appearance.SelectedRow.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView.Appearance.ViewCaption.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView.Appearance.ViewCaption.Options.UseFont = True
        Me.GridView.DetailHeight = 431
        Me.GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView.GridControl = Me.FilterGridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.RowHeight = 25
        '
        'ApplyFilterBtn
        '
        Me.ApplyFilterBtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ApplyFilterBtn.Image = CType(resources.GetObject("ApplyFilterBtn.Image"), System.Drawing.Image)
        Me.ApplyFilterBtn.Location = New System.Drawing.Point(820, 40)
        Me.ApplyFilterBtn.Name = "ApplyFilterBtn"
        Me.ApplyFilterBtn.Size = New System.Drawing.Size(116, 58)
        Me.ApplyFilterBtn.TabIndex = 7
        Me.ApplyFilterBtn.UseVisualStyleBackColor = True
        '
        'EndDateLbl
        '
        Me.EndDateLbl.AutoSize = True
        Me.EndDateLbl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EndDateLbl.Location = New System.Drawing.Point(632, 102)
        Me.EndDateLbl.Name = "EndDateLbl"
        Me.EndDateLbl.Size = New System.Drawing.Size(81, 13)
        Me.EndDateLbl.TabIndex = 14
        Me.EndDateLbl.Text = "Hora Final"
        '
        'StartDateTB
        '
        Me.StartDateTB.AutoSize = True
        Me.StartDateTB.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartDateTB.ForeColor = System.Drawing.Color.Black
        Me.StartDateTB.Location = New System.Drawing.Point(632, 39)
        Me.StartDateTB.Name = "StartDateTB"
        Me.StartDateTB.Size = New System.Drawing.Size(81, 13)
        Me.StartDateTB.TabIndex = 9
        Me.StartDateTB.Text = "Añadir filtro"
        '
        'FilterTB
        '
        Me.FilterTB.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FilterTB.Location = New System.Drawing.Point(15, 20)
        Me.FilterTB.Name = "FilterTB"
        Me.FilterTB.Size = New System.Drawing.Size(791, 105)
        Me.FilterTB.TabIndex = 11
        '
        'lblRecordCount
        '
        Me.lblRecordCount.AutoSize = True
        Me.lblRecordCount.Location = New System.Drawing.Point(15, 312)
        Me.lblRecordCount.Name = "lblRecordCount"
        Me.lblRecordCount.TabIndex = 18
        '
        'lblCountTail
        '
        Me.lblCountTail.AutoSize = True
        Me.lblCountTail.Location = New System.Drawing.Point(120, 312)
        Me.lblCountTail.Name = "lblCountTail"
        Me.lblCountTail.TabIndex = 19
        '
        'cDonVi
        '
        Me.cDonVi.Location = New System.Drawing.Point(240, 310)
        Me.cDonVi.Name = "cDonVi"
        Me.cDonVi.Size = New System.Drawing.Size(130, 21)
        Me.cDonVi.TabIndex = 20
        '
        'cboUser
        '
        Me.cboUser.Location = New System.Drawing.Point(380, 310)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.Size = New System.Drawing.Size(130, 21)
        Me.cboUser.TabIndex = 21
        '
        'cNhomNCC
        '
        Me.cNhomNCC.Location = New System.Drawing.Point(520, 310)
        Me.cNhomNCC.Name = "cNhomNCC"
        Me.cNhomNCC.Size = New System.Drawing.Size(130, 21)
        Me.cNhomNCC.TabIndex = 22
        '
        'chkTaxView
        '
        Me.chkTaxView.AutoSize = True
        Me.chkTaxView.Location = New System.Drawing.Point(660, 312)
        Me.chkTaxView.Name = "chkTaxView"
        Me.chkTaxView.TabIndex = 23
        Me.chkTaxView.UseVisualStyleBackColor = True
        '
        'frmReceivedMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(981, 402)
        Me.Controls.Add(Me.lblRecordCount)
        Me.Controls.Add(Me.lblCountTail)
        Me.Controls.Add(Me.cDonVi)
        Me.Controls.Add(Me.cboUser)
        Me.Controls.Add(Me.cNhomNCC)
        Me.Controls.Add(Me.chkTaxView)
        Me.Controls.Add(Me.FilterIncludeGroupBox)
        Me.Controls.Add(Me.Toolbar)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.Name = "frmReceivedMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filtros"
        '
        'The search code reads the filter's box, dates, check and grid view under these names, and
        'the receipt column layout reads the list's grid and view
        '
        Me.txtSearch = Me.FilterTB
        Me.DateBeginPicker = Me.FilterStartDateTimePicker
        Me.DateEndPicker = Me.FilterEndDateTimePicker
        Me.SearchProductCheckBox = Me.ApplicationCheckBox
        Me.GridView1 = Me.GridView
        Me.GCReceiptDetails = Me.FilterGridControl
        Me.GVReceiptDetails = Me.GridView
        Me.Toolbar.ResumeLayout(False)
        Me.FilterIncludeGroupBox.ResumeLayout(False)
        Me.FilterIncludeGroupBox.PerformLayout()
        Me.FilterDateGroupBox.ResumeLayout(False)
        Me.FilterDateGroupBox.PerformLayout()
        CType(Me.FilterGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Toolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LoadItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SaveItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents InsertItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RefreshItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportExcelItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ZoomInItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ZoomOutItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ZoomItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NavFirstItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NavPreviousItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NavNextItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NavLastItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ApplyFilterItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteFilterItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchFirstItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchPreviousItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchNextItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ViewPrintItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FilterIncludeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FilterDateGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FilterDateBtn As System.Windows.Forms.Button
    Friend WithEvents FilterEndDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents FilterEndTimeLabel As System.Windows.Forms.Label
    Friend WithEvents FilterStartDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents FilterStartTimeLabel As System.Windows.Forms.Label
    Friend WithEvents ApplicationCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FilterGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ApplyFilterBtn As System.Windows.Forms.Button
    Friend WithEvents EndDateLbl As System.Windows.Forms.Label
    Friend WithEvents StartDateTB As System.Windows.Forms.Label
    Friend WithEvents FilterTB As System.Windows.Forms.TextBox
    Friend WithEvents lblCountTail As System.Windows.Forms.Label
    Friend WithEvents cDonVi As System.Windows.Forms.ComboBox
    Friend WithEvents cboUser As System.Windows.Forms.ComboBox
    Friend WithEvents cNhomNCC As System.Windows.Forms.ComboBox
    Friend WithEvents chkTaxView As System.Windows.Forms.CheckBox
End Class
