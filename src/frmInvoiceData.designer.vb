Partial Class frmInvoiceData
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoiceData))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.toolbar = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.ltitre = New DevComponents.DotNetBar.LabelX()
        Me.c_tls_affaires = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_client = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_type_opp = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_arrivee = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_proc_vente = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_abondement = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_chiffrage = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_cmnd = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_devis = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_bl = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_bc = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_facture = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_gestion_conte = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_suphist = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_mile_proj = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_config_env = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_parametres = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_utilisateurs = New DevComponents.DotNetBar.ButtonItem()
        Me.c_tls_facit = New DevComponents.DotNetBar.ButtonItem()
        Me.groupbox_corps = New System.Windows.Forms.GroupBox()
        Me.groupbox_entete = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Dtpmin = New System.Windows.Forms.DateTimePicker()
        Me.lbl_max = New System.Windows.Forms.Label()
        Me.DtpMax = New System.Windows.Forms.DateTimePicker()
        Me.lbl_min = New System.Windows.Forms.Label()
        Me.grid = New DevExpress.XtraGrid.GridControl()
        Me.gridview = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.bt_valider = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tb_recherche = New System.Windows.Forms.TextBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.itemSelect = New DevComponents.DotNetBar.ButtonItem()
        Me.itemDisplay = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemListAll = New DevComponents.DotNetBar.ButtonItem()
        Me.itemExportXLS = New DevComponents.DotNetBar.ButtonItem()
        Me.itemPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btnReportSaleDate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnReportPaidStatus = New DevComponents.DotNetBar.ButtonItem()
        Me.toolbar.SuspendLayout()
        Me.groupbox_corps.SuspendLayout()
        Me.groupbox_entete.SuspendLayout()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'toolbar
        '
        Me.toolbar.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(248, Byte), Integer))
        '
        '
        '
        Me.toolbar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.toolbar.ContainerControlProcessDialogKey = True
        Me.toolbar.Controls.Add(Me.ltitre)
        Me.toolbar.Cursor = System.Windows.Forms.Cursors.Default
        Me.toolbar.Dock = System.Windows.Forms.DockStyle.Top
        Me.toolbar.DragDropSupport = True
        Me.toolbar.Expanded = True
        Me.toolbar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolbar.ForeColor = System.Drawing.Color.Black
        Me.toolbar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.c_tls_affaires, Me.c_tls_client, Me.c_tls_type_opp, Me.c_tls_arrivee, Me.c_tls_proc_vente, Me.c_tls_abondement, Me.c_tls_chiffrage, Me.c_tls_facture, Me.c_tls_gestion_conte, Me.c_tls_config_env, Me.c_tls_facit})
        Me.toolbar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.itemSelect, Me.itemDisplay, Me.ItemListAll, Me.itemExportXLS, Me.itemPrint, Me.btnReportSaleDate, Me.btnReportPaidStatus})
        Me.toolbar.LicenseKey = Nothing
        Me.toolbar.Location = New System.Drawing.Point(0, 0)
        Me.toolbar.Name = "toolbar"
        Me.toolbar.Size = New System.Drawing.Size(1173, 47)
        Me.toolbar.TabIndex = 24
        '
        'ltitre
        '
        Me.ltitre.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.ltitre.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ltitre.Dock = System.Windows.Forms.DockStyle.Top
        Me.ltitre.Font = New System.Drawing.Font("Papyrus", 20.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ltitre.ForeColor = System.Drawing.Color.Black
        Me.ltitre.Location = New System.Drawing.Point(344, 47)
        Me.ltitre.Name = "ltitre"
        Me.ltitre.Size = New System.Drawing.Size(816, 43)
        Me.ltitre.TabIndex = 25
        Me.ltitre.Text = "FACTURES"
        Me.ltitre.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'c_tls_affaires
        '
        Me.c_tls_affaires.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_affaires.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_affaires.Name = "c_tls_affaires"
        Me.c_tls_affaires.Text = "Affaires"
        Me.c_tls_affaires.Visible = False
        '
        'c_tls_client
        '
        Me.c_tls_client.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_client.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_client.Name = "c_tls_client"
        Me.c_tls_client.Text = "Clients"
        Me.c_tls_client.Visible = False
        '
        'c_tls_type_opp
        '
        Me.c_tls_type_opp.BeginGroup = True
        Me.c_tls_type_opp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_type_opp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_type_opp.Name = "c_tls_type_opp"
        Me.c_tls_type_opp.Text = "Offres"
        Me.c_tls_type_opp.Visible = False
        '
        'c_tls_arrivee
        '
        Me.c_tls_arrivee.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_arrivee.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_arrivee.Name = "c_tls_arrivee"
        Me.c_tls_arrivee.Text = "Arrivées"
        Me.c_tls_arrivee.Visible = False
        '
        'c_tls_proc_vente
        '
        Me.c_tls_proc_vente.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_proc_vente.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_proc_vente.Name = "c_tls_proc_vente"
        Me.c_tls_proc_vente.Text = "Procédure processus de vente"
        Me.c_tls_proc_vente.Visible = False
        '
        'c_tls_abondement
        '
        Me.c_tls_abondement.BeginGroup = True
        Me.c_tls_abondement.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_abondement.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_abondement.Name = "c_tls_abondement"
        Me.c_tls_abondement.Text = "Abandons"
        Me.c_tls_abondement.Visible = False
        '
        'c_tls_chiffrage
        '
        Me.c_tls_chiffrage.AutoExpandOnClick = True
        Me.c_tls_chiffrage.BeginGroup = True
        Me.c_tls_chiffrage.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.c_tls_chiffrage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_chiffrage.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_chiffrage.Name = "c_tls_chiffrage"
        Me.c_tls_chiffrage.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.c_tls_cmnd, Me.c_tls_devis, Me.c_tls_bl, Me.c_tls_bc})
        Me.c_tls_chiffrage.SubItemsExpandWidth = 14
        Me.c_tls_chiffrage.Text = "Chiffrage"
        Me.c_tls_chiffrage.Visible = False
        '
        'c_tls_cmnd
        '
        Me.c_tls_cmnd.Name = "c_tls_cmnd"
        Me.c_tls_cmnd.Text = "Commandes"
        '
        'c_tls_devis
        '
        Me.c_tls_devis.Name = "c_tls_devis"
        Me.c_tls_devis.Text = "Devis"
        '
        'c_tls_bl
        '
        Me.c_tls_bl.Name = "c_tls_bl"
        Me.c_tls_bl.Text = "Bons de livraison"
        '
        'c_tls_bc
        '
        Me.c_tls_bc.Name = "c_tls_bc"
        Me.c_tls_bc.Text = "Bons de commande"
        Me.c_tls_bc.Visible = False
        '
        'c_tls_facture
        '
        Me.c_tls_facture.BeginGroup = True
        Me.c_tls_facture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_facture.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_facture.Name = "c_tls_facture"
        Me.c_tls_facture.SubItemsExpandWidth = 14
        Me.c_tls_facture.Text = "Factures"
        '
        'c_tls_gestion_conte
        '
        Me.c_tls_gestion_conte.BeginGroup = True
        Me.c_tls_gestion_conte.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_gestion_conte.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_gestion_conte.Name = "c_tls_gestion_conte"
        Me.c_tls_gestion_conte.PersonalizedMenus = DevComponents.DotNetBar.ePersonalizedMenus.Both
        Me.c_tls_gestion_conte.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.c_tls_suphist, Me.c_tls_mile_proj})
        Me.c_tls_gestion_conte.SubItemsExpandWidth = 14
        Me.c_tls_gestion_conte.Text = "Gestion des contacts"
        Me.c_tls_gestion_conte.Visible = False
        '
        'c_tls_suphist
        '
        Me.c_tls_suphist.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_suphist.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_suphist.Name = "c_tls_suphist"
        Me.c_tls_suphist.Text = "Archifes"
        '
        'c_tls_mile_proj
        '
        Me.c_tls_mile_proj.Checked = True
        Me.c_tls_mile_proj.Name = "c_tls_mile_proj"
        Me.c_tls_mile_proj.Text = "Milestone projets"
        '
        'c_tls_config_env
        '
        Me.c_tls_config_env.BeginGroup = True
        Me.c_tls_config_env.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_config_env.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_config_env.Name = "c_tls_config_env"
        Me.c_tls_config_env.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.c_tls_parametres, Me.c_tls_utilisateurs})
        Me.c_tls_config_env.SubItemsExpandWidth = 14
        Me.c_tls_config_env.Text = "Configurations de l'environnement"
        Me.c_tls_config_env.Visible = False
        '
        'c_tls_parametres
        '
        Me.c_tls_parametres.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_parametres.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_parametres.Name = "c_tls_parametres"
        Me.c_tls_parametres.Text = "Paramètres"
        '
        'c_tls_utilisateurs
        '
        Me.c_tls_utilisateurs.Name = "c_tls_utilisateurs"
        Me.c_tls_utilisateurs.Text = "Utilisateurs"
        '
        'c_tls_facit
        '
        Me.c_tls_facit.BeginGroup = True
        Me.c_tls_facit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_tls_facit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.c_tls_facit.Name = "c_tls_facit"
        Me.c_tls_facit.Text = "Facit"
        '
        'groupbox_corps
        '
        Me.groupbox_corps.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupbox_corps.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.groupbox_corps.Controls.Add(Me.groupbox_entete)
        Me.groupbox_corps.Controls.Add(Me.grid)
        Me.groupbox_corps.Controls.Add(Me.bt_valider)
        Me.groupbox_corps.Controls.Add(Me.Label1)
        Me.groupbox_corps.Controls.Add(Me.Label2)
        Me.groupbox_corps.Controls.Add(Me.tb_recherche)
        Me.groupbox_corps.Controls.Add(Me.LabelX1)
        Me.groupbox_corps.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupbox_corps.ForeColor = System.Drawing.Color.Black
        Me.groupbox_corps.Location = New System.Drawing.Point(344, 114)
        Me.groupbox_corps.Name = "groupbox_corps"
        Me.groupbox_corps.Size = New System.Drawing.Size(816, 635)
        Me.groupbox_corps.TabIndex = 28
        Me.groupbox_corps.TabStop = False
        Me.groupbox_corps.Text = "RESULTATS"
        '
        'groupbox_entete
        '
        Me.groupbox_entete.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.groupbox_entete.Controls.Add(Me.Button4)
        Me.groupbox_entete.Controls.Add(Me.Dtpmin)
        Me.groupbox_entete.Controls.Add(Me.lbl_max)
        Me.groupbox_entete.Controls.Add(Me.DtpMax)
        Me.groupbox_entete.Controls.Add(Me.lbl_min)
        Me.groupbox_entete.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupbox_entete.Location = New System.Drawing.Point(6, 16)
        Me.groupbox_entete.Name = "groupbox_entete"
        Me.groupbox_entete.Size = New System.Drawing.Size(804, 52)
        Me.groupbox_entete.TabIndex = 27
        Me.groupbox_entete.TabStop = False
        Me.groupbox_entete.Text = "RECHERCHE"
        '
        'Button4
        '
        Me.Button4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Font = New System.Drawing.Font("Segoe UI", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(700, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(32, 30)
        Me.Button4.TabIndex = 64
        Me.Button4.Text = "Trié par ..."
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Dtpmin
        '
        Me.Dtpmin.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Dtpmin.Location = New System.Drawing.Point(80, 20)
        Me.Dtpmin.Name = "Dtpmin"
        Me.Dtpmin.Size = New System.Drawing.Size(158, 21)
        Me.Dtpmin.TabIndex = 70
        '
        'lbl_max
        '
        Me.lbl_max.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_max.AutoSize = True
        Me.lbl_max.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_max.ForeColor = System.Drawing.Color.Black
        Me.lbl_max.Location = New System.Drawing.Point(250, 24)
        Me.lbl_max.Name = "lbl_max"
        Me.lbl_max.Size = New System.Drawing.Size(21, 13)
        Me.lbl_max.TabIndex = 69
        Me.lbl_max.Text = "Au"
        '
        'DtpMax
        '
        Me.DtpMax.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.DtpMax.Location = New System.Drawing.Point(280, 20)
        Me.DtpMax.Name = "DtpMax"
        Me.DtpMax.Size = New System.Drawing.Size(158, 21)
        Me.DtpMax.TabIndex = 68
        '
        'lbl_min
        '
        Me.lbl_min.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lbl_min.AutoSize = True
        Me.lbl_min.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_min.ForeColor = System.Drawing.Color.Black
        Me.lbl_min.Location = New System.Drawing.Point(10, 24)
        Me.lbl_min.Name = "lbl_min"
        Me.lbl_min.Size = New System.Drawing.Size(53, 13)
        Me.lbl_min.TabIndex = 67
        Me.lbl_min.Text = "Le/Du/De"
        '
        'grid
        '
        Me.grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grid.EmbeddedNavigator.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.grid.EmbeddedNavigator.Appearance.ForeColor = System.Drawing.Color.Black
        Me.grid.EmbeddedNavigator.Appearance.Options.UseBackColor = True
        Me.grid.EmbeddedNavigator.Appearance.Options.UseForeColor = True
        Me.grid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grid.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GridLevelNode1.RelationName = "Level1"
        Me.grid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.grid.Location = New System.Drawing.Point(6, 104)
        Me.grid.MainView = Me.gridview
        Me.grid.Name = "grid"
        Me.grid.Size = New System.Drawing.Size(804, 500)
        Me.grid.TabIndex = 56
        '
        'LabelX1
        '
        Me.LabelX1.Location = New System.Drawing.Point(6, 608)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(804, 20)
        Me.LabelX1.TabIndex = 71
        '
        'itemSelect
        '
        Me.itemSelect.Name = "itemSelect"
        Me.itemSelect.Text = "Select"
        '
        'itemDisplay
        '
        Me.itemDisplay.Name = "itemDisplay"
        Me.itemDisplay.Text = "Display"
        '
        'ItemListAll
        '
        Me.ItemListAll.Name = "ItemListAll"
        Me.ItemListAll.Text = "List all"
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
        'btnReportSaleDate
        '
        Me.btnReportSaleDate.Name = "btnReportSaleDate"
        Me.btnReportSaleDate.Text = "Sales by date"
        '
        'btnReportPaidStatus
        '
        Me.btnReportPaidStatus.Name = "btnReportPaidStatus"
        Me.btnReportPaidStatus.Text = "Period list"
        Me.grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridview})
        '
        'gridview
        '
        Me.gridview.Appearance.Empty.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridview.Appearance.Empty.Options.UseFont = True
        Me.gridview.Appearance.FocusedRow.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.gridview.Appearance.FocusedRow.Options.UseFont = True
        Me.gridview.Appearance.FooterPanel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridview.Appearance.FooterPanel.Options.UseFont = True
        Me.gridview.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridview.Appearance.HeaderPanel.Options.UseFont = True
        Me.gridview.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridview.Appearance.Row.Options.UseFont = True
        Me.gridview.ColumnPanelRowHeight = 35
        Me.gridview.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gridview.GridControl = Me.grid
        Me.gridview.Name = "gridview"
        Me.gridview.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridview.OptionsBehavior.ReadOnly = True
        Me.gridview.OptionsSelection.MultiSelect = True
        Me.gridview.OptionsView.ColumnAutoWidth = False
        Me.gridview.OptionsView.ShowAutoFilterRow = True
        Me.gridview.OptionsView.ShowFooter = True
        Me.gridview.OptionsView.ShowGroupPanel = False
        Me.gridview.RowHeight = 25
        '
        'bt_valider
        '
        Me.bt_valider.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.bt_valider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_valider.ForeColor = System.Drawing.Color.Black
        Me.bt_valider.Location = New System.Drawing.Point(560, 72)
        Me.bt_valider.Name = "bt_valider"
        Me.bt_valider.Size = New System.Drawing.Size(120, 29)
        Me.bt_valider.TabIndex = 61
        Me.bt_valider.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(400, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "Résultat"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(10, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Trié par ..."
        '
        'tb_recherche
        '
        Me.tb_recherche.BackColor = System.Drawing.Color.White
        Me.tb_recherche.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb_recherche.ForeColor = System.Drawing.Color.Black
        Me.tb_recherche.Location = New System.Drawing.Point(100, 74)
        Me.tb_recherche.Name = "tb_recherche"
        Me.tb_recherche.Size = New System.Drawing.Size(199, 21)
        Me.tb_recherche.TabIndex = 62
        '
        'frmInvoiceData
        '
        Me.Appearance.ForeColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseFont = True
        Me.Appearance.Options.UseForeColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1173, 753)
        Me.Controls.Add(Me.groupbox_corps)
        Me.Controls.Add(Me.toolbar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsMdiContainer = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1189, 792)
        Me.Name = "frmInvoiceData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Processus de vente"
        Me.toolbar.ResumeLayout(False)
        Me.groupbox_corps.ResumeLayout(False)
        Me.groupbox_corps.PerformLayout()
        Me.groupbox_entete.ResumeLayout(False)
        Me.groupbox_entete.PerformLayout()
        CType(Me.grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

        ' The other pieces name the same controls once more; those names refer to the same instances.
        Me.MetroToolbar1 = Me.toolbar
        Me.MainToolbar = Me.toolbar
        Me.GroupBox1 = Me.groupbox_entete
        Me.GroupBox2 = Me.groupbox_corps
        Me.InvoiceGroupBox = Me.groupbox_corps
        Me.dtpDateBegin = Me.Dtpmin
        Me.dtpDateEnd = Me.DtpMax
        Me.btnSearchDate = Me.bt_valider
        Me.txtSearch = Me.tb_recherche
        Me.InputTextBox = Me.tb_recherche
        Me.lblRecordCount = Me.Label1
        Me.FooterLabel = Me.Label1
        Me.StatusLabel = Me.LabelX1
        Me.dgvData = Me.grid
        Me.DataGrid = Me.grid
        Me.GridView1 = Me.gridview
        Me.DataGridView = Me.gridview
    End Sub
    Friend WithEvents toolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents ltitre As DevComponents.DotNetBar.LabelX
    Private WithEvents c_tls_arrivee As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_proc_vente As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_chiffrage As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_bl As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_bc As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_facture As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_abondement As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_mile_proj As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_gestion_conte As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_config_env As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_parametres As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_utilisateurs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents groupbox_entete As System.Windows.Forms.GroupBox
    Friend WithEvents groupbox_corps As System.Windows.Forms.GroupBox
    Private WithEvents bt_valider As System.Windows.Forms.Button
    Private WithEvents c_tls_suphist As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_type_opp As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_affaires As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_client As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_cmnd As DevComponents.DotNetBar.ButtonItem
    Private WithEvents c_tls_devis As DevComponents.DotNetBar.ButtonItem
    Private WithEvents tb_recherche As System.Windows.Forms.TextBox
    Private WithEvents DtpMax As System.Windows.Forms.DateTimePicker
    Private WithEvents lbl_min As System.Windows.Forms.Label
    Private WithEvents Button4 As System.Windows.Forms.Button
    Private WithEvents Dtpmin As System.Windows.Forms.DateTimePicker
    Private WithEvents lbl_max As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents c_tls_facit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridview As DevExpress.XtraGrid.Views.Grid.GridView

End Class
