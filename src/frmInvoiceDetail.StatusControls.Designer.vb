Partial Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents InvoiceDatePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents InvoiceDateLabel As System.Windows.Forms.Label
    Friend WithEvents CustomerNameBox As System.Windows.Forms.TextBox
    Friend WithEvents CustomerNameLabel As System.Windows.Forms.Label
    Friend WithEvents SaveButton2 As System.Windows.Forms.Button
    Friend WithEvents ProductComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ProductLabel2 As System.Windows.Forms.Label
    Friend WithEvents TaxableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents QuantityBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShippedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PaidCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CancelledCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NotesBox As System.Windows.Forms.TextBox
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents TaxLabel3 As System.Windows.Forms.Label
    Friend WithEvents TotalBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ApprovedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ReviewedCheckBox As System.Windows.Forms.CheckBox
End Class
