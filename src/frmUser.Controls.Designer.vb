Partial Class frmUser
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents AmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QuantityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents UserGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents NewUserItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditUserItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeleteUserItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintUserItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportUserItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RefreshItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseItem2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LogoutItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ImportItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ReportItem As DevComponents.DotNetBar.ButtonItem
End Class
