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

    Private Sub SaveButtonClick(sender As Object, e As EventArgs) Handles ItemSave.Click, btnLast.Click
        If txtSupplierID.Text = "" Or String.IsNullOrWhiteSpace(txtSupplierID.Text) Or txtSupplierID.Text.Length = 0 Then
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSupplierID.Focus()
        ElseIf txtSupplierName.Text = "" Or String.IsNullOrWhiteSpace(txtSupplierName.Text) Or txtSupplierName.Text.Length = 0 Then
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtSupplierName.Focus()
        Else
            If txtSupplierID.Text.ToUpper() <> UCase(txtSupplierID.Tag) Then
                SqlText = "" & Trim(txtSupplierID.Text).Replace("'", "''") & ""
                If _dataBase.CheckDuplicateID(SqlText) > 0 Then
                    MessageBox.Show("" & Trim(txtSupplierID.Text) & "", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtSupplierID.Focus()
                    Exit Sub
                End If
            End If
            If txtSupplierName.Text <> txtSupplierName.Tag Then
                SqlText = "" & txtSupplierName.Text.Replace("'", "''") & ""
                If _dataBase.DuplicateName(SqlText) Then
                    MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    txtSupplierName.Focus()
                    Exit Sub
                End If
            End If
            SaveSupplier()
        End If
    End Sub
End Class
