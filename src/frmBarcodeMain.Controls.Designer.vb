Partial Class frmBarcodeMain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents ScanItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SettingsItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExitItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents MainTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents MainTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents BarcodeTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SecondTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ApplyButton As System.Windows.Forms.Button
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents ShowBordersCheck As System.Windows.Forms.CheckBox
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReportTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ReportViewer2 As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents BarcodeTypeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton2 As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewCheck As System.Windows.Forms.CheckBox
    Friend WithEvents PrinterCombo As System.Windows.Forms.ComboBox
    Friend WithEvents PreviewItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SymbologyCombo As System.Windows.Forms.ComboBox
    Friend WithEvents SymbologyLabel As System.Windows.Forms.Label
    Friend WithEvents DensityCombo As System.Windows.Forms.ComboBox
    Friend WithEvents DensityLabel As System.Windows.Forms.Label
End Class
