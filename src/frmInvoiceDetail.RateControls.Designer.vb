Partial Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents InvoiceDatePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ShowDetailsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ApplyTaxCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CustomerNameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CustomerNameLabel2 As System.Windows.Forms.Label
    Friend WithEvents RateGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PercentRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents AmountRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents DiscountCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents DiscountLabel2 As System.Windows.Forms.Label
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents TotalLabel5 As System.Windows.Forms.Label
    Friend WithEvents QuantityTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents ItemsGroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TaxLabel2 As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents UnitPriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UnitPriceLabel2 As System.Windows.Forms.Label
    Friend WithEvents TaxRateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxRateLabel As System.Windows.Forms.Label
    Friend WithEvents TotalTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TotalAmountLabel As System.Windows.Forms.Label
    Friend WithEvents InvoiceNumberLabel As System.Windows.Forms.Label
End Class
