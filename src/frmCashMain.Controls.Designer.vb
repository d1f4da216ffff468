Partial Class frmCashMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents FirstMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SecondMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ThirdMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FourthMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FifthMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SixthMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SeventhMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EighthMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NinthMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TenthMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EleventhMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TwelfthMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ThirteenthMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FourteenthMenuButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CommandButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RecordsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FilterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FromDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents FromDateLabel As System.Windows.Forms.Label
    Friend WithEvents ToDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToDateLabel As System.Windows.Forms.Label

End Class
