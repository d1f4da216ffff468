' Form that disposes itself once closed and clears the text of BackingUpLabel whenever it loads.
Imports System.Threading.Thread

Public Class frmProcessBackup


#Region "Form Events"

    Private Sub frmProcessBackup_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
        GC.SuppressFinalize(Me)
    End Sub

    Private Sub frmProcessBackup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Blanking the label here means the form opens with no label text showing.
        Me.BackingUpLabel.Text = ""
    End Sub
#End Region

End Class
