Partial Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents KeyDownCheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents KeyPressTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents KeyDownCheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents KeyDownCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents KeyDownCheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents KeyPressTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents KeyDownCheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents KeyDownCheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents KeyPressTextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents KeyDownCheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents ClickButton1 As System.Windows.Forms.Button
    Friend WithEvents ClickButton2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents KeyDownCheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents KeyPressTextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents KeyPressTextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents KeyPressTextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents SettingsTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SettingsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SettingsTabItem As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
