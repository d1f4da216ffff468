Partial Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents IsTaxableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DetailsTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents ViewerPanel As System.Windows.Forms.Panel
    Friend WithEvents PreviewTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SaveButton3 As System.Windows.Forms.Button
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents UnitPriceTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents UnitPriceLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents DiscountLabel3 As System.Windows.Forms.Label
    Friend WithEvents TaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TotalLabel4 As System.Windows.Forms.Label
    Friend WithEvents TaxLabel4 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents AmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AmountLabel2 As System.Windows.Forms.Label
    Friend WithEvents ItemCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents IsActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IsPaidCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IsExemptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents IsRecurringCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CustomerComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CustomerLabel2 As System.Windows.Forms.Label
    Friend WithEvents InvoiceNumberLabel2 As System.Windows.Forms.Label
End Class
