Partial Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents CompanyNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CompanyAddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CompanyNameLabel As System.Windows.Forms.Label
    Friend WithEvents CompanyAddressLabel As System.Windows.Forms.Label
    Friend WithEvents SetupTab2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SetupTabPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents OptionsHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents EnableAutoBackupCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrintPreviewCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CurrencyComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents CurrencyLabel As System.Windows.Forms.Label
    Friend WithEvents TaxNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxNumberLabel2 As System.Windows.Forms.Label
    Friend WithEvents PhoneLabel3 As System.Windows.Forms.Label
    Friend WithEvents FaxLabel2 As System.Windows.Forms.Label
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents UseDefaultPrinterCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ShowLogoCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents DateFormatComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DateFormatLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CountryLabel2 As System.Windows.Forms.Label
    Friend WithEvents ApplyTaxCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents RoundTotalsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LanguageComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents LanguageLabel As System.Windows.Forms.Label
End Class
