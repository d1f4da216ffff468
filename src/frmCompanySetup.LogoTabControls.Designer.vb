Partial Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents CompanyNameTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents SetupTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SettingsGroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SetupTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents PreviewPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents FieldLabel As System.Windows.Forms.Label
    Friend WithEvents CurrencyComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents RemoveButton As System.Windows.Forms.Button
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents StatusPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents CountryComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CountryLabel As System.Windows.Forms.Label
    Friend WithEvents FormatComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel2 As System.Windows.Forms.Label
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EnableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ActiveCheckBox2 As System.Windows.Forms.CheckBox
End Class
