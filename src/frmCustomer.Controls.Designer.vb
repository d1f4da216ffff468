Partial Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents NewItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SaveItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CodeLabel2 As System.Windows.Forms.Label
    Friend WithEvents CodeTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameLabel2 As System.Windows.Forms.Label
    Friend WithEvents CityComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PhoneTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents MobileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents MobileLabel As System.Windows.Forms.Label
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents AddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents CustomerGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents CustomerGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents RemarkTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RemarkLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents DeleteItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintItem2 As DevComponents.DotNetBar.ButtonItem
End Class
