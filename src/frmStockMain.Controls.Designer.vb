Partial Class frmStockMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents FirstButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SecondButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ThirdButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FourthButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FifthButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SixthButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SeventhButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EighthButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NinthButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TenthButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EleventhButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TwelfthButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ThirteenthButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FourteenthButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StockGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents StockGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FilterGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FromDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents FromDateLabel As System.Windows.Forms.Label
    Friend WithEvents ToDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToDateLabel As System.Windows.Forms.Label
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExportButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintButtonItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseButtonItem As DevComponents.DotNetBar.ButtonItem
End Class
