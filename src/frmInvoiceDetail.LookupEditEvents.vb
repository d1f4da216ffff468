' Handlers shared by the form's lookup editors: each one resets or clears the editor's value, and
' sets the form-level UnobstructedTabkey flag whenever it clears the value to Nothing.
Imports DevComponents.DotNetBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public Class frmInvoiceDetail
    Inherits Form

#Region "lookupeditclosingupevent"
    Private Sub ValidateInvoiceDetail(sender As Object, e As EventArgs)
            ' Editors with empty text or read-only properties keep their value unchanged.
            If CType(sender, LookUpEdit).Text = String.Empty OrElse CType(sender, LookUpEdit).Properties.ReadOnly = True Then

        ElseIf CType(sender, LookUpEdit).Properties.ButtonsStyle = BorderStyles.Default Then
            ' Editors with default-styled buttons are reset to 0 instead of Nothing.
            CType(sender, LookUpEdit).EditValue = 0
        Else
            UnobstructedTabkey = True
            CType(sender, LookUpEdit).EditValue = Nothing
        End If


    End Sub
#End Region

#Region "LookupKeyDownEvent"
    Private Sub HandleDetailKeyDown(sender As Object, e As KeyEventArgs)
            ' Delete clears the selection without checking whether the editor is read-only.
            If e.KeyCode = Keys.Delete Then
            CType(sender, LookUpEdit).EditValue = Nothing
            UnobstructedTabkey = True
        End If
    End Sub
#End Region

End Class
