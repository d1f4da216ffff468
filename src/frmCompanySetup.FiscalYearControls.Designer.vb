Partial Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents CompanyNameTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents AddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents PhoneLabel As System.Windows.Forms.Label
    Friend WithEvents FaxLabel As System.Windows.Forms.Label
    Friend WithEvents FaxTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TaxNumberLabel As System.Windows.Forms.Label
    Friend WithEvents CurrencyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CurrencyLabel2 As System.Windows.Forms.Label
    Friend WithEvents FiscalYearLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents FiscalYearComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TaxRateLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents UseTaxCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ActiveCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PeriodComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PeriodLabel As System.Windows.Forms.Label
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents TaxCodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxCodeLabel As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel3 As System.Windows.Forms.Label
    Friend WithEvents WebsiteLabel As System.Windows.Forms.Label
    Friend WithEvents ShowLogoCheckBox As System.Windows.Forms.CheckBox
End Class
