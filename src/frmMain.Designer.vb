Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainRibbon As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents FirstRibbonPanel As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents FirstRibbonBar As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents FirstToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SecondToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ThirdToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FourthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FifthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SecondRibbonBar As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents SixthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SeventhToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EighthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NinthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents EleventhToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ThirdRibbonBar As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents TwelfthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ThirteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FourteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FifteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SixteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SeventeenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SecondRibbonPanel As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents ThirdRibbonPanel As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents FourthRibbonBar As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents EighteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NineteenthToolButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FourthRibbonPanel As DevComponents.DotNetBar.RibbonPanel
End Class
