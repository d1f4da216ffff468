Partial Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents ContactGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PhoneLabel2 As System.Windows.Forms.Label
    Friend WithEvents NameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel2 As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents NewItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RefreshItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FilterItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ResetItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ViewItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseItem As DevComponents.DotNetBar.ButtonItem
End Class
