Imports Microsoft.VisualBasic.CompilerServices
Imports System.Drawing.Imaging
Imports Support

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SaveCustomer2(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdApply.Click

        If txtNameEnglish.Text = "" Or String.IsNullOrEmpty(txtNameEnglish.Text) Or txtNameEnglish.Text.Length = 0 Then
            Dim result As DialogResult = MessageBox.Show(PubTranslate.Translate(71785), Msg, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            txtNameEnglish.Focus()

        ElseIf txtAccountNumber.Text = "" Or String.IsNullOrEmpty(txtAccountNumber.Text) Or txtAccountNumber.Text.Length = 0 Then
            Dim result As DialogResult = MessageBox.Show(PubTranslate.Translate(71826), Msg, MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            txtAccountNumber.Focus()

        Else
            If txtNameEnglish.Text.ToLower() <> LCase(txtNameEnglish.Tag) Then
                DatabaseModule.SqlText = "" & Trim(txtNameEnglish.Text).Replace("'", "''") & ""
                If _dataBase.RunCount(DatabaseModule.SqlText) > 0 Then
                    Dim result As DialogResult = MessageBox.Show("" & Trim(txtNameEnglish.Text) & "", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    txtNameEnglish.Focus()
                    Exit Sub
                End If
            End If
            SaveCustomer()
        End If

    End Sub

End Class
