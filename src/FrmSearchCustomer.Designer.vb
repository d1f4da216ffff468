Imports DevComponents.DotNetBar
Partial Class frmSearchCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearchCustomer))
        Me.gbSearch = New System.Windows.Forms.GroupBox()
        Me.gridContact = New DevExpress.XtraGrid.GridControl()
        Me.gvCustomer = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.lblCustomerNumber = New System.Windows.Forms.Label()
        Me.tbCustomerNameSearch = New System.Windows.Forms.TextBox()
        Me.MetroToolbar = New DevComponents.DotNetBar.Metro.MetroToolbar()
        Me.UiLbLFastSearch = New DevComponents.DotNetBar.LabelX()
        Me.bbLoadLastInvoices = New DevComponents.DotNetBar.ButtonItem()
        Me.bbSearch = New DevComponents.DotNetBar.ButtonItem()
        Me.bbClear = New DevComponents.DotNetBar.ButtonItem()
        Me.bbSelect = New DevComponents.DotNetBar.ButtonItem()
        Me.bbClose = New DevComponents.DotNetBar.ButtonItem()
        Me.gbSearch.SuspendLayout()
        CType(Me.gridContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MetroToolbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbSearch
        '
        Me.gbSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbSearch.BackColor = System.Drawing.Color.Transparent
        Me.gbSearch.Controls.Add(Me.gridContact)
        Me.gbSearch.Controls.Add(Me.btnClose)
        Me.gbSearch.Controls.Add(Me.lblName)
        Me.gbSearch.Controls.Add(Me.lblPhone)
        Me.gbSearch.Controls.Add(Me.lblCustomerNumber)
        Me.gbSearch.Controls.Add(Me.tbCustomerNameSearch)
        Me.gbSearch.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSearch.Location = New System.Drawing.Point(2, 67)
        Me.gbSearch.Name = "gbSearch"
        Me.gbSearch.Size = New System.Drawing.Size(918, 507)
        Me.gbSearch.TabIndex = 4
        Me.gbSearch.TabStop = False
        Me.gbSearch.Text = "Liste des Clients"
        '
        'gridContact
        '
        Me.gridContact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridContact.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Tile
        Me.gridContact.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.gridContact.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.gridContact.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.gridContact.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.gridContact.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.gridContact.Location = New System.Drawing.Point(28, 82)
        Me.gridContact.LookAndFeel.SkinName = "Office 2016 Colorful"
        Me.gridContact.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gridContact.MainView = Me.gvCustomer
        Me.gridContact.Name = "gridContact"
        Me.gridContact.Size = New System.Drawing.Size(853, 370)
        Me.gridContact.TabIndex = 5
        Me.gridContact.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCustomer})
        '
        'gvCustomer
        '
        Me.gvCustomer.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvCustomer.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvCustomer.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvCustomer.Appearance.Row.Options.UseFont = True
        Me.gvCustomer.Appearance.SelectedRow.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvCustomer.Appearance.SelectedRow.Options.UseFont = True
        Me.gvCustomer.Appearance.ViewCaption.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gvCustomer.Appearance.ViewCaption.Options.UseFont = True
        Me.gvCustomer.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.gvCustomer.GridControl = Me.gridContact
        Me.gvCustomer.Name = "gvCustomer"
        Me.gvCustomer.OptionsBehavior.Editable = False
        Me.gvCustomer.OptionsBehavior.ReadOnly = True
        Me.gvCustomer.OptionsSelection.MultiSelect = True
        Me.gvCustomer.OptionsView.ShowAutoFilterRow = True
        Me.gvCustomer.OptionsView.ShowGroupPanel = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(836, -36)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(83, 54)
        Me.btnClose.TabIndex = 3
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(575, 32)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(120, 18)
        Me.lblName.TabIndex = 2
        Me.lblName.Text = "Nom du Client"
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.BackColor = System.Drawing.Color.Transparent
        Me.lblPhone.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.Location = New System.Drawing.Point(427, 32)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(67, 18)
        Me.lblPhone.TabIndex = 1
        Me.lblPhone.Text = "Téléphone"
        '
        'lblCustomerNumber
        '
        Me.lblCustomerNumber.AutoSize = True
        Me.lblCustomerNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomerNumber.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerNumber.Location = New System.Drawing.Point(29, 32)
        Me.lblCustomerNumber.Name = "lblCustomerNumber"
        Me.lblCustomerNumber.Size = New System.Drawing.Size(101, 18)
        Me.lblCustomerNumber.TabIndex = 0
        Me.lblCustomerNumber.Text = "Numéro Client"
        '
        'tbCustomerNameSearch
        '
        Me.tbCustomerNameSearch.BackColor = System.Drawing.SystemColors.Window
        Me.tbCustomerNameSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tbCustomerNameSearch.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCustomerNameSearch.Location = New System.Drawing.Point(559, 28)
        Me.tbCustomerNameSearch.MaxLength = 2000
        Me.tbCustomerNameSearch.Name = "tbCustomerNameSearch"
        Me.tbCustomerNameSearch.Size = New System.Drawing.Size(149, 24)
        Me.tbCustomerNameSearch.TabIndex = 5
        '
        'MetroToolbar
        '
        Me.MetroToolbar.BackColor = System.Drawing.Color.Transparent
        Me.MetroToolbar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.MetroToolbar.ContainerControlProcessDialogKey = True
        Me.MetroToolbar.Controls.Add(Me.UiLbLFastSearch)
        Me.MetroToolbar.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.MetroToolbar.Dock = System.Windows.Forms.DockStyle.None
        Me.MetroToolbar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bbLoadLastInvoices, Me.bbSearch, Me.bbClose})
        Me.MetroToolbar.Location = New System.Drawing.Point(0, 0)
        Me.MetroToolbar.Name = "MetroToolbar"
        Me.MetroToolbar.Size = New System.Drawing.Size(924, 64)
        Me.MetroToolbar.TabIndex = 5
        '
        'UiLbLFastSearch
        '
        Me.UiLbLFastSearch.BackColor = System.Drawing.Color.Transparent
        Me.UiLbLFastSearch.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.UiLbLFastSearch.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UiLbLFastSearch.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UiLbLFastSearch.Location = New System.Drawing.Point(0, 0)
        Me.UiLbLFastSearch.Name = "UiLbLFastSearch"
        Me.UiLbLFastSearch.Size = New System.Drawing.Size(83, 20)
        Me.UiLbLFastSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.UiLbLFastSearch.TabIndex = 2
        Me.UiLbLFastSearch.Text = "Recherche"
        Me.UiLbLFastSearch.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'bbLoadLastInvoices
        '
        Me.bbLoadLastInvoices.BeginGroup = True
        Me.bbLoadLastInvoices.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bbLoadLastInvoices.Image = CType(resources.GetObject("bbLoadLastInvoices.Image"), System.Drawing.Image)
        Me.bbLoadLastInvoices.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bbLoadLastInvoices.Name = "bbLoadLastInvoices"
        Me.bbLoadLastInvoices.Text = "Recherche"
        Me.bbLoadLastInvoices.Tooltip = "Dernières Factures"
        '
        'bbSearch
        '
        Me.bbSearch.BeginGroup = True
        Me.bbSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bbSearch.Image = CType(resources.GetObject("bbSearch.Image"), System.Drawing.Image)
        Me.bbSearch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bbSearch.Name = "bbSearch"
        Me.bbSearch.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.bbClear, Me.bbSelect})
        Me.bbSearch.SubItemsExpandWidth = 14
        Me.bbSearch.Text = "Rechercher"
        Me.bbSearch.Tooltip = "Rechercher un client"
        '
        'bbClear
        '
        Me.bbClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bbClear.Image = CType(resources.GetObject("bbClear.Image"), System.Drawing.Image)
        Me.bbClear.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bbClear.Name = "bbClear"
        Me.bbClear.Text = "Menage"
        Me.bbClear.Tooltip = "Nettoyage Recherche"
        '
        'bbSelect
        '
        Me.bbSelect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bbSelect.Image = CType(resources.GetObject("bbSelect.Image"), System.Drawing.Image)
        Me.bbSelect.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bbSelect.Name = "bbSelect"
        Me.bbSelect.Text = "Sélectionner"
        Me.bbSelect.Tooltip = "Sélectionner Client"
        '
        'bbClose
        '
        Me.bbClose.BeginGroup = True
        Me.bbClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bbClose.Image = CType(resources.GetObject("bbClose.Image"), System.Drawing.Image)
        Me.bbClose.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.bbClose.Name = "bbClose"
        Me.bbClose.Text = "Sortir"
        '
        'frmSearchCustomer
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(924, 581)
        Me.Controls.Add(Me.MetroToolbar)
        Me.Controls.Add(Me.gbSearch)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Name = "frmSearchCustomer"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Liste des Clients"
        Me.gbSearch.ResumeLayout(False)
        Me.gbSearch.PerformLayout()
        CType(Me.gridContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MetroToolbar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbSearch As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents lblCustomerNumber As System.Windows.Forms.Label
    Friend WithEvents gridContact As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvCustomer As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tbCustomerNameSearch As System.Windows.Forms.TextBox
    Friend WithEvents MetroToolbar As Metro.MetroToolbar
    Friend WithEvents UiLbLFastSearch As LabelX
    Friend WithEvents bbLoadLastInvoices As ButtonItem
    Friend WithEvents bbSearch As ButtonItem
    Friend WithEvents bbClear As ButtonItem
    Friend WithEvents bbSelect As ButtonItem
    Friend WithEvents bbClose As ButtonItem

End Class
