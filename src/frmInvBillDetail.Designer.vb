Partial Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents GeneralTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents GeneralTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents DetailsTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents DetailsTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents ItemGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CodeLabel2 As System.Windows.Forms.Label
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateLabel2 As System.Windows.Forms.Label
    Friend WithEvents NumberLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents AmountTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TotalTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents QuantityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents BillDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents PaidCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TaxCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents RemarksTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QuantityLabel2 As System.Windows.Forms.Label
    Friend WithEvents SummaryGroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RemarksLabel As System.Windows.Forms.Label
    Friend WithEvents ItemsGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents DescriptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
End Class
