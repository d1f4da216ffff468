Partial Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents DetailTabs As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents DetailTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents DetailTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ItemsTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ItemsTab As DevComponents.DotNetBar.SuperTabItem
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents PrintButton2 As System.Windows.Forms.Button
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents TotalsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents QuantityBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents PriceBox2 As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel2 As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxRateBox As System.Windows.Forms.TextBox
    Friend WithEvents SubtotalBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalLabel2 As System.Windows.Forms.Label
    Friend WithEvents RemarkBox As System.Windows.Forms.TextBox
End Class
