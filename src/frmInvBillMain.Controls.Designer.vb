Partial Class frmInvBillMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents MenuButtonOne As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonTwo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonThree As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonFour As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonFive As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonSix As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonSeven As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonEight As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonNine As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonTen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonEleven As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonTwelve As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonThirteen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonFourteen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DetailsGroupBox As GroupBox
    Friend WithEvents ActionButton As Button
    Friend WithEvents CaptionLabel As Label
    Friend WithEvents StatusLabel As Label
    Friend WithEvents InputTextBox As TextBox
    Friend WithEvents ItemsGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TitleLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents MenuButtonFifteen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonSixteen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonSeventeen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonEighteen As DevComponents.DotNetBar.ButtonItem
End Class
