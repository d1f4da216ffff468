' Gives the company setup form keyboard shortcuts: on the form's KeyDown, F10 calls OnSaveClicked
' and F12 closes the form, and the close button also closes it.
Partial Public Class frmCompanySetup
    Inherits System.Windows.Forms.Form

    Friend WithEvents SupplierPrefixLabel As System.Windows.Forms.Label
    Friend WithEvents MonthReceiptCheck As System.Windows.Forms.CheckBox
    Friend WithEvents SampleReceiptLabel As System.Windows.Forms.Label
    Friend WithEvents YearReceiptCheck As System.Windows.Forms.CheckBox
    Friend WithEvents MinusReceiptCheck As System.Windows.Forms.CheckBox
    Friend WithEvents LengthReceiptCombo As System.Windows.Forms.ComboBox
    Friend WithEvents ReceiptLengthLabel As System.Windows.Forms.Label
    Friend WithEvents ReceiptPrefixLabel As System.Windows.Forms.Label

    Private Sub HandleFormKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.F10
                ' The KeyEventArgs is passed on as the event argument, so OnSaveClicked receives
                ' key data rather than click data.
                OnSaveClicked(sender, e)
            Case System.Windows.Forms.Keys.F12
                ' Any other key matches no case and is left as it is, because e.Handled is never
                ' set.
                Me.Close()
        End Select
    End Sub

    ''' <summary>The close button does what F12 does.</summary>
    Private Sub OnCloseClick(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
