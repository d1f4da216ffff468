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
End Class
