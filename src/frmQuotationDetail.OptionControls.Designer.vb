Partial Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents QuantityBox As System.Windows.Forms.TextBox
    Friend WithEvents QuantityLabel As System.Windows.Forms.Label
    Friend WithEvents PriceBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PriceLabel2 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents ProductCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ProductLabel As System.Windows.Forms.Label
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents UnitCombo As System.Windows.Forms.ComboBox
    Friend WithEvents TotalBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents TotalLabel2 As System.Windows.Forms.Label
    Friend WithEvents TaxCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DiscountCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShippingCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShippingLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountBox As System.Windows.Forms.TextBox
    Friend WithEvents DiscountLabel2 As System.Windows.Forms.Label
    Friend WithEvents ExpressCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NotesBox As System.Windows.Forms.TextBox
    Friend WithEvents InsuranceCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GiftCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ApprovedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RushCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TaxBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents PrintCheckBox As System.Windows.Forms.CheckBox
End Class
