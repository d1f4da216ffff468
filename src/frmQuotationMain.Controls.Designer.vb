Partial Class frmQuotationMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents NewQuotationItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents OpenQuotationItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SaveItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents UndoItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RedoItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FilterItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SortItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RefreshItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SettingsItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents CustomerLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QuotationGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents QuotationGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents PreviewItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EmailItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AttachItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteItem As DevComponents.DotNetBar.ButtonItem
End Class
