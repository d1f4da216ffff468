' Declares the fields for a DevExpress XtraForm's controls: a header group with a title, a search
' group of standard WinForms labels, text boxes, a check box, a combo box and a save button, and a
' DotNetBar Metro toolbar with seven button items. Every field is declared WithEvents, so methods
' of this class can subscribe with Handles clauses. Nothing here creates or places the controls,
' so each field is Nothing until it is assigned.
Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents HeaderGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SearchGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CodeLabel2 As System.Windows.Forms.Label
    Friend WithEvents NameLabel2 As System.Windows.Forms.Label
    Friend WithEvents CodeTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents NameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLabel2 As System.Windows.Forms.Label
    Friend WithEvents SaveButton2 As System.Windows.Forms.Button
    Friend WithEvents PriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QuantityLabel2 As System.Windows.Forms.Label
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents QuantityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents CategoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CategoryLabel2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The toolbar fields below come from DotNetBar rather than System.Windows.Forms.
    ''' </summary>
    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents NewItemButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditItemButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteItemButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintItemButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportItemButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ImportItemButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpItemButton As DevComponents.DotNetBar.ButtonItem

End Class
