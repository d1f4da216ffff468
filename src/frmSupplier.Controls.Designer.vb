Partial Class frmSupplier
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ItemSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelCode As System.Windows.Forms.Label
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAddress As System.Windows.Forms.TextBox
    Friend WithEvents LabelAddress As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCity As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxPhone As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFax As System.Windows.Forms.TextBox
    Friend WithEvents LabelPhone As System.Windows.Forms.Label
    Friend WithEvents LabelFax As System.Windows.Forms.Label
    Friend WithEvents LabelEmail As System.Windows.Forms.Label
    Friend WithEvents LabelContact As System.Windows.Forms.Label
    Friend WithEvents TextBoxEmail As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxContact As System.Windows.Forms.TextBox
    Friend WithEvents LabelCity As System.Windows.Forms.Label
    Friend WithEvents SupplierGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SupplierGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ButtonSearch As System.Windows.Forms.Button
    Friend WithEvents TextBoxSearch As System.Windows.Forms.TextBox
    Friend WithEvents LabelSearch As System.Windows.Forms.Label
    Friend WithEvents LabelStatus As DevComponents.DotNetBar.LabelX
    Friend WithEvents ItemPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemClose As DevComponents.DotNetBar.ButtonItem
End Class
