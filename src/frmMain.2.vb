Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports Support

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents DeveloperLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents HtmlLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents EmailLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LineIdLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents DbLabel As DevComponents.DotNetBar.LabelItem
    Friend WithEvents MainRibbon3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents CompanySetupItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SetupPrintItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LocateDbItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents BackupItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CompactItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Worker As System.ComponentModel.BackgroundWorker

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Unload(Me)
    End Sub

    ''' <summary>
    ''' Raised only when closing was not cancelled in OnFormClosing.
    ''' </summary>
    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Unload(ReportContext.ActiveDocument.currentUser)
        LogoutCheck(Me)
        SaveWindowSettings(Me)
        ErrLog.ClearLog()
    End Sub

    ''' <summary>
    ''' Runs before FormClosed. When AppFlags.CloseCheck is set, the window closes without asking
    ''' the user to confirm.
    ''' </summary>
    Private Sub OnFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim answer As Byte
        If AppFlags.CloseCheck = True Then
            LogoutCheck(Me)
            ' Close is called only while the connection is open, so a connection that is already
            ' closed is left alone.
            If DatabaseModule.Connection.State = ConnectionState.Open Then DatabaseModule.Connection.Close()
            ErrLog.ClearLog()
        Else
            ' Button1 is Yes, so pressing Enter confirms quitting.
            answer = MessageBox.Show(LocRM.GetString("tcAppQuit"), LocRM.GetString("tcConfirmation"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If answer = DialogResult.Yes Then
                LogoutCheck(Me)
                If DatabaseModule.Connection.State = ConnectionState.Open Then DatabaseModule.Connection.Close()
                SaveWindowSettings(Me)
                ErrLog.ClearLog()
            Else
                ' Cancelling keeps the window open, so FormClosed is not raised and its cleanup
                ' does not run.
                e.Cancel = True
            End If
        End If
    End Sub

    Public Function IsFormOpen(ByVal frm As Form) As Boolean
        ' Contains matches this exact form instance among the open forms. An instance that has
        ' been closed, or Nothing, gives False.
        If Application.OpenForms.OfType(Of Form)().Contains(frm) Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
