Partial Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrimaryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PrimaryLabel As System.Windows.Forms.Label
    Friend WithEvents PrimaryCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SecondaryCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrimaryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SecondaryLabel As System.Windows.Forms.Label
    Friend WithEvents SecondaryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TertiaryLabel As System.Windows.Forms.Label
    Friend WithEvents SetupTab As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents SecondButton As System.Windows.Forms.Button
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents TertiaryCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents QuaternaryCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SecondaryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents TertiaryTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents FifthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SixthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TertiaryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EighthLabel As System.Windows.Forms.Label
End Class
