' When this form closes, it passes itself first to ObjectDisposer, then to FormRefresher.
Partial Public Class frmCompanySetup
    Inherits System.Windows.Forms.Form


    Private Sub HandleCompanySetupClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Support.ObjectDisposer.Invoke(Me)
        ' This runs only after ObjectDisposer has returned for this same form.
        Support.FormRefresher.Invoke(Me)
    End Sub

End Class
