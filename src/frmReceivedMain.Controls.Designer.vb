Partial Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainToolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents ToolbarButton1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton14 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ReceivedGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ActionButton As System.Windows.Forms.Button
    Friend WithEvents FieldLabel As System.Windows.Forms.Label
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents InputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HeaderLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents ToolbarButton15 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton16 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton17 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ToolbarButton18 As DevComponents.DotNetBar.ButtonItem

End Class
