Partial Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents MainTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents MainTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SecondTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SecondTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents ReceivedGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ReceivedDateLabel As System.Windows.Forms.Label
    Friend WithEvents ReceivedNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents SupplierLabel As System.Windows.Forms.Label
    Friend WithEvents SupplierBox As System.Windows.Forms.TextBox
    Friend WithEvents AmountLabel3 As System.Windows.Forms.Label
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceBox As System.Windows.Forms.TextBox
    Friend WithEvents AmountBox As System.Windows.Forms.TextBox
    Friend WithEvents QuantityBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalLabel3 As System.Windows.Forms.Label
    Friend WithEvents TotalBox As System.Windows.Forms.TextBox
End Class
