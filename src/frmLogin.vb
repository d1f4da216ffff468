''' <summary>
''' A stand-in for the program's sign-in window, which no file holds: a user name and a password,
''' and OK or Cancel, which close the dialog with that result. The user table's names are hidden
''' strings, so it checks nothing.
''' </summary>
Public Class frmLogin

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton1.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
