Partial Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents InvoiceNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents CustomerNameLabel3 As System.Windows.Forms.Label
    Friend WithEvents TaxExemptCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DiscountTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents DiscountLabel As System.Windows.Forms.Label
    Friend WithEvents ItemsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents QuantityTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents QuantityLabel2 As System.Windows.Forms.Label
    Friend WithEvents TotalLabel3 As System.Windows.Forms.Label
    Friend WithEvents UnitPriceTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents RemoveItemButton As System.Windows.Forms.Button
    Friend WithEvents UnitPriceLabel3 As System.Windows.Forms.Label
    Friend WithEvents ProductComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CustomerComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PaymentTermsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CurrencyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DateLabel2 As System.Windows.Forms.Label
    Friend WithEvents InvoiceNumberLabel3 As System.Windows.Forms.Label
    Friend WithEvents CustomerLabel As System.Windows.Forms.Label
    Friend WithEvents ProductLabel As System.Windows.Forms.Label
    Friend WithEvents PaymentTermsLabel As System.Windows.Forms.Label
    Friend WithEvents InvoiceDatePicker As System.Windows.Forms.DateTimePicker
End Class
