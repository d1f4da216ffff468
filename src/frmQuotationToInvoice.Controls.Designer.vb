Partial Class frmQuotationToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents InvoiceMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents QuotationMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ConvertMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SettingsMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RefreshMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FilterMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ClearMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ReportMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LogoutMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CustomerGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents CustomerLabel As System.Windows.Forms.Label
    Friend WithEvents InvoiceDateLabel As System.Windows.Forms.Label
    Friend WithEvents QuotationNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AddItemMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TotalsGroupBox As System.Windows.Forms.GroupBox
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents DueDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents InvoiceDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DiscountLabel As System.Windows.Forms.Label

End Class
