Partial Class frmInvoiceData
    Inherits DevExpress.XtraEditors.XtraForm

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
    Friend WithEvents InvoiceGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StatusLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents MenuButtonFifteen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonSixteen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonSeventeen As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents MenuButtonEighteen As DevComponents.DotNetBar.ButtonItem
End Class
