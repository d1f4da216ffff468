' Checks the product form's input when Save is clicked and, only if every check passes, hands off
' to PopulateProductRecord. Name and code must be non-empty; when the name differs from the value
' in txtProduct.Tag, a code already in use asks for confirmation and an existing name stops the
' save. Blank MRP and purchase price become zero before the sales price is compared with MRP.
Option Strict Off
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Math
Imports Support

Partial Public Class frmProduct
    Inherits XtraForm

    Private Sub SaveProductClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim answer As Byte
        If txtProduct.Text = "" Or IsNothing(txtProduct.Text) Or Len(txtProduct.Text) = 0 Then
            MessageBox.Show("Please enter Product Name !", "Product", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtProduct.Focus()
        ElseIf txtProductCode.Text = "" Or IsNothing(txtProductCode.Text) Or Len(txtProductCode.Text) = 0 Then
            MessageBox.Show("Please enter Product Code !", "Product", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtProductCode.Focus()
        Else
            ' The comparison ignores letter case, so changing only the case of the name (e.g.
            ' "soap" to "SOAP") skips both duplicate lookups.
            If UCase(txtProduct.Text) <> UCase(txtProduct.Tag) Then
                ' Single quotes are doubled so a code like O'Neil stays inside the SQL string
                ' literal.
                If _database.RecordExists("Select P_ID From Sett1..tblProduct Where P_Code ='" & Replace(Trim(txtProductCode.Text), "'", "''") & "'") Then
                    answer = MessageBox.Show("Product Code '" & Trim(txtProductCode.Text) & "' is already used by another product. Do you still want to save ?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If answer = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
            End If
            If UCase(txtProduct.Text) <> UCase(txtProduct.Tag) Then
                DatabaseModule.SqlText = "Select NO=ISNULL(Sett1..tblProduct.P_ID,0) From Sett1..tblProduct Where Sett1..tblProduct .P_Name ='" & Replace(Trim(txtProduct.Text), "'", "''") & "'"
                ' Any row with the same name, counted through GetRecordCount, aborts the save with
                ' focus back on the name.
                If _database.GetRecordCount(DatabaseModule.SqlText) > 0 Then
                    MessageBox.Show("Product '" & Trim(txtProduct.Text) & "' already exists !", "Product Master", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    txtProduct.Focus()
                    Exit Sub
                End If
            End If
            If Len(txtMRP.Text) = 0 Or txtMRP.Text = "" Then txtMRP.Text = "0"
            If Len(txtPurchasePrice.Text) = 0 Or txtPurchasePrice.Text = "" Then txtPurchasePrice.Text = "0"
            ' Example: a sales price of 120 with an MRP of 100 is refused; with a blank MRP, now
            ' "0", any positive sales price is refused.
            If CDbl(txtSalesPrice.Text) > CDbl(txtMRP.Text) Then
                MessageBox.Show("Sales Price can not be greater than MRP !", "Product Master", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtMRP.Focus()
            Else
                PopulateProductRecord()
            End If
        End If
    End Sub
End Class
