Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainRibbon2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents SaveButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PrintButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExportButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MainRibbonPanel As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents SecondaryRibbon As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents OptionsButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HelpButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExitButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AppMenuButton As DevComponents.DotNetBar.ApplicationButton
    Friend WithEvents ItemGroupOne As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemGroupTwo As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ItemGroupThree As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents NewPageButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EditPageButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DeletePageButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CopyPageButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MovePageButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SearchButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PageGallery As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents RefreshButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ZoomInButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ZoomOutButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PreviewButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemGroupFour As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents PrintAllButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents HomeTab As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ViewTab As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ToolsTab As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents ReportsTab As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents SettingsTab As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents LanguageButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents AboutButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SupportButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents UpdateButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RegisterButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LogoutButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BackupButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RestoreButton As DevComponents.DotNetBar.ButtonItem
End Class
