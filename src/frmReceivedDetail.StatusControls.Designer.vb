Partial Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    Friend WithEvents CategoryComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents HeaderLabel2 As System.Windows.Forms.Label
    Friend WithEvents ReceivedCheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents AmountTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ReferenceTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents AmountLabel As System.Windows.Forms.Label
    Friend WithEvents ApprovedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CancelCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PrintCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ClosedCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents DueLabel As System.Windows.Forms.Label
    Friend WithEvents TotalLabel2 As System.Windows.Forms.Label
    Friend WithEvents QuantityTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents PaidCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VoidCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents VendorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents VendorLabel As System.Windows.Forms.Label
    Friend WithEvents HoldCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DetailTabPanel As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents DetailPanel2 As System.Windows.Forms.Panel
    Friend WithEvents ReportViewer2 As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents CodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ItemsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents TaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TaxLabel As System.Windows.Forms.Label
    Friend WithEvents ShippingTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ShippingLabel As System.Windows.Forms.Label
    Friend WithEvents DiscountTextBox2 As System.Windows.Forms.TextBox

End Class
