Partial Class frmInvoiceMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents FileMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolsMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NewInvoiceButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SaveInvoiceButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintInvoiceButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ReportsMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ViewMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RefreshButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SettingsMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExitMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseInvoiceButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CustomerGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InvoiceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents InvoiceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents AddLineButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RemoveLineButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PreviewItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CancelButton As DevComponents.DotNetBar.ButtonItem
End Class
