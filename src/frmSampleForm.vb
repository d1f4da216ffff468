' Closes the form when Escape is pressed and opens a web address from either of two link labels.
' On closing, the form disposes itself and passes itself to cls_ShortcutsList.RemoveShortcuts.
Imports DevExpress.XtraEditors

Public Class frmSampleForm


    Private Sub frmSampleForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
        cls_ShortcutsList.RemoveShortcuts(Me)
    End Sub
    Private Sub frmSampleForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim EvKey As Keys = e.KeyCode
        Select Case EvKey
            ' Only Escape is handled. Calling Close raises FormClosed, which runs the disposal and
            ' shortcut removal.
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub


    Private Sub frmSampleForm_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub FirstLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles FirstLinkLabel.LinkClicked

        System.Diagnostics.Process.Start("https://www.vendor.example")
    End Sub
    ''' <summary>
    ''' Passes the same address to Process.Start as FirstLinkLabel, so both links open one page.
    ''' </summary>
    Private Sub SecondLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles SecondLinkLabel.LinkClicked

        System.Diagnostics.Process.Start("https://www.vendor.example")
    End Sub

End Class
