Partial Class frmCashToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents FileMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ViewMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ReportMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SettingsMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolsMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents WindowMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExitMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ApplyMenuItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents InvoiceGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ConvertButton As System.Windows.Forms.Button
    Friend WithEvents CashLabel As System.Windows.Forms.Label
    Friend WithEvents InvoiceLabel As System.Windows.Forms.Label
    Friend WithEvents AmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents InvoiceGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents InvoiceGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RefreshButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PaymentGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PayButton As System.Windows.Forms.Button
    Friend WithEvents FromDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents FromDateLabel As System.Windows.Forms.Label
    Friend WithEvents ToDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToDateLabel As System.Windows.Forms.Label
End Class
