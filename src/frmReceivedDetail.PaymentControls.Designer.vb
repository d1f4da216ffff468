Partial Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderLabel3 As System.Windows.Forms.Label
    Friend WithEvents ReceivedDatePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ConfirmCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ReceivedCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents ReferenceTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ReferenceLabel3 As System.Windows.Forms.Label
    Friend WithEvents DetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CashRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ChequeRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TaxCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AmountLabel2 As System.Windows.Forms.Label
    Friend WithEvents ItemsGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents TotalLabel4 As System.Windows.Forms.Label
    Friend WithEvents TotalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents ReportViewer As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents PaymentGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents NoteLabel2 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents QuantityLabel2 As System.Windows.Forms.Label
    Friend WithEvents QuantityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents PriceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DiscountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DiscountLabel As System.Windows.Forms.Label
    Friend WithEvents VatLabel As System.Windows.Forms.Label
    Friend WithEvents VatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton2 As System.Windows.Forms.Button
    Friend WithEvents NotesTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label

End Class
