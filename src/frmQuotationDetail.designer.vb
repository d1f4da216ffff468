Partial Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents DetailTextBoxOne As System.Windows.Forms.TextBox
    Friend WithEvents DetailButtonOne As System.Windows.Forms.Button
    Friend WithEvents DetailTextBoxTwo As System.Windows.Forms.TextBox
    Friend WithEvents DetailLabelOne As System.Windows.Forms.Label
    Friend WithEvents DetailCheckBoxOne As System.Windows.Forms.CheckBox
    Friend WithEvents DetailTextBoxThree As System.Windows.Forms.TextBox
    Friend WithEvents DetailLabelTwo As System.Windows.Forms.Label
    Friend WithEvents DetailGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DetailTextBoxFour As System.Windows.Forms.TextBox
    Friend WithEvents DetailButtonTwo As System.Windows.Forms.Button
    Friend WithEvents DetailLabelThree As System.Windows.Forms.Label
    Friend WithEvents DetailComboBoxOne As System.Windows.Forms.ComboBox
    Friend WithEvents DetailComboBoxTwo As System.Windows.Forms.ComboBox
    Friend WithEvents DetailLabelFour As System.Windows.Forms.Label
    Friend WithEvents DetailLabelFive As System.Windows.Forms.Label
    Friend WithEvents DetailLabelSix As System.Windows.Forms.Label
    Friend WithEvents DetailDatePickerOne As System.Windows.Forms.DateTimePicker
    Friend WithEvents DetailDatePickerTwo As System.Windows.Forms.DateTimePicker
    Friend WithEvents DetailLabelSeven As System.Windows.Forms.Label
    Friend WithEvents DetailCheckBoxTwo As System.Windows.Forms.CheckBox
    Friend WithEvents DetailLabelEight As System.Windows.Forms.Label
    Friend WithEvents DetailDatePickerThree As System.Windows.Forms.DateTimePicker
    Friend WithEvents DetailCheckBoxThree As System.Windows.Forms.CheckBox
    Friend WithEvents DetailButtonThree As System.Windows.Forms.Button
    Friend WithEvents DetailComboBoxThree As System.Windows.Forms.ComboBox
End Class
