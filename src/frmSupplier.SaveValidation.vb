Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.ViewInfo
Imports Support

Partial Public Class frmSupplier
    Inherits XtraForm

    ''' <summary>
    ''' Both the save item and btnLast run this check before SaveSupplier.
    ''' </summary>
    Private Sub SaveButtonClick(sender As Object, e As EventArgs) Handles ItemSave.Click, btnLast.Click
        ' Text made only of spaces counts as empty because IsNullOrWhiteSpace is part of the test.
        If txt_CodeSupplier.Text = "" Or String.IsNullOrWhiteSpace(txt_CodeSupplier.Text) Or txt_CodeSupplier.Text.Length = 0 Then
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_CodeSupplier.Focus()
        ElseIf txt_IntituleSupplier.Text = "" Or String.IsNullOrWhiteSpace(txt_IntituleSupplier.Text) Or txt_IntituleSupplier.Text.Length = 0 Then
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txt_IntituleSupplier.Focus()
        Else
            ' Both sides are upper-cased, so with Tag "ab12" and text "AB12" the duplicate lookup
            ' is skipped.
            If txt_CodeSupplier.Text.ToUpper() <> UCase(txt_CodeSupplier.Tag) Then
                ' Quotes are doubled so the trimmed code stays inside the SQL literal.
                SqlText = "" & Trim(txt_CodeSupplier.Text).Replace("'", "''") & ""
                If _dataBase.CountRows(SqlText) > 0 Then
                    MessageBox.Show("" & Trim(txt_CodeSupplier.Text) & "", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txt_CodeSupplier.Focus()
                    Exit Sub
                End If
            End If
            ' Unlike the code check, this comparison keeps case, so changing only letter case
            ' still runs the lookup.
            If txt_IntituleSupplier.Text <> txt_IntituleSupplier.Tag Then
                SqlText = "" & txt_IntituleSupplier.Text.Replace("'", "''") & ""
                If _dataBase.RecordExists(SqlText) Then
                    MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txt_IntituleSupplier.Focus()
                    Exit Sub
                End If
            End If
            ' Reached only when both fields are filled and neither lookup found a match.
            SaveSupplier()
        End If
    End Sub
End Class
