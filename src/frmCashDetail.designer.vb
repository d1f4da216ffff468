Partial Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton2 As System.Windows.Forms.Button
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents SummaryPanel As System.Windows.Forms.Panel
    Friend WithEvents PaymentGroup As System.Windows.Forms.GroupBox
    Friend WithEvents CashRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ChequeRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents PrintReceiptCheck As System.Windows.Forms.CheckBox
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents DetailGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents PrintButton As System.Windows.Forms.Button
    Friend WithEvents TotalLabel2 As System.Windows.Forms.Label
    Friend WithEvents AmountTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CardGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateLabel2 As System.Windows.Forms.Label
    Friend WithEvents DateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents CustomerLabel As System.Windows.Forms.Label
    Friend WithEvents ReceivedLabel As System.Windows.Forms.Label
    Friend WithEvents ChangeLabel As System.Windows.Forms.Label
    Friend WithEvents ChangeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
End Class
