Partial Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents EmployeeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents LabelCaption As System.Windows.Forms.Label
    Friend WithEvents LabelNumber As System.Windows.Forms.Label
    Friend WithEvents LabelName As System.Windows.Forms.Label
    Friend WithEvents LabelAddress As System.Windows.Forms.Label
    Friend WithEvents LabelPhone As System.Windows.Forms.Label
    Friend WithEvents LabelEmail As System.Windows.Forms.Label
    Friend WithEvents ContactGroup As System.Windows.Forms.GroupBox
    Friend WithEvents LabelStatus As System.Windows.Forms.Label
    Friend WithEvents NameBox As System.Windows.Forms.TextBox
    Friend WithEvents CodeBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailBox As System.Windows.Forms.TextBox
    Friend WithEvents DepartmentCombo As System.Windows.Forms.ComboBox
    Friend WithEvents PositionCombo As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDepartment As System.Windows.Forms.Label
    Friend WithEvents LabelPosition As System.Windows.Forms.Label
    Friend WithEvents SalaryBox As System.Windows.Forms.TextBox
    Friend WithEvents ActiveCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
    Friend WithEvents LabelSalary As System.Windows.Forms.Label
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents DeleteButton2 As System.Windows.Forms.Button
    Friend WithEvents ToolbarMain As DevComponents.DotNetBar.Metro.MetroToolbar
End Class
