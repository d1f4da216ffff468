Partial Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents CompanyTabControl As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents CompanyTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SetupGroup As System.Windows.Forms.GroupBox
    Friend WithEvents NextButton2 As System.Windows.Forms.Button
    Friend WithEvents BackButton As System.Windows.Forms.Button
    Friend WithEvents LogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressLabel2 As System.Windows.Forms.Label
    Friend WithEvents AddressTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PhoneLabel2 As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents FaxLabel3 As System.Windows.Forms.Label
    Friend WithEvents PhoneTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents FaxTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents EmailLabel2 As System.Windows.Forms.Label
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxIdLabel As System.Windows.Forms.Label
    Friend WithEvents StateComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TaxIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CityLabel As System.Windows.Forms.Label
    Friend WithEvents StateLabel As System.Windows.Forms.Label
    Friend WithEvents ZipLabel As System.Windows.Forms.Label
    Friend WithEvents CountryLabel3 As System.Windows.Forms.Label
    Friend WithEvents ZipTextBox As System.Windows.Forms.TextBox

End Class
