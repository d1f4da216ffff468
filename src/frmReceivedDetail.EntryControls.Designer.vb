Partial Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents ReceivedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents EntryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents DetailGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents AmountTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents AmountLabel4 As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents QuantityTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton3 As System.Windows.Forms.Button
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents SupplierComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ItemComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CategoryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UnitComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DateLabel2 As System.Windows.Forms.Label
    Friend WithEvents NumberLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel3 As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ReceivedDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DueDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents DueDateLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReferenceLabel2 As System.Windows.Forms.Label
    Friend WithEvents CancelButton As System.Windows.Forms.Button

End Class
