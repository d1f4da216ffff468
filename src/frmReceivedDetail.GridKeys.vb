' Handles keyboard input on the item grid of the received-detail form. Pressing Delete removes
' item rows, either directly or through deleteRow, depending on whether the row has a product
' name, whether the batch grid is shown and whether Ctrl is held. A key press copies the focused
' row's display values into the item entry fields. Both grid handlers first notify any open
' product window through frmProduct.wasSelected.
Imports Support
Partial Public Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    Private Sub OnItemGridKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grvItem.KeyDown
        Dim productName As String
        ' Read before any branch so the same id reaches deleteRow in either Delete path.
        Dim productId As Object = grvItem.GetFocusedRowCellValue(grvItemSecColProId)
        Dim frm = From c As Form In frmMDI.MdiChildren.OfType(Of frmProduct)()
        If frm.Count > 0 Then
            ' While a product window is open, it is told to switch to view mode whenever a key
            ' goes down on the item grid.
            frmProduct.wasSelected(enuFormAction.VIEW)
        End If
        If e.KeyCode = Keys.Delete Then
            ' Deleting is refused while the form is in editing mode.
            If isEditing = True Then
                MessageBox.Show(ResourceStr.invalidAction)
            Else
                ' A row with an empty product name is dropped at once, with no confirmation.
                If grvItem.GetFocusedRowCellValue(grvItemSecColProName) = "" Then
                    grvItem.DeleteSelectedRows()
                Else
                    productName = grvItem.GetFocusedRowCellValue(grvItemSecColProName)
                    If grvBatch.Visible = False Then
                        Dim result As DialogResult = MessageBox.Show(ResourceStr.deleteMsg + " [" + productName + "]", _
                                              ResourceStr.conDelete, _
                                              MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                        If result = Windows.Forms.DialogResult.OK Then
                            ' Even after OK, nothing is deleted if the name is empty, the grid has
                            ' no rows, or the focus is on the new-item row.
                            If productName = "" Or grvItem.RowCount <= 0 _
                                Or DevExpress.XtraGrid.GridControl.NewItemRowHandle = _
                                grvItem.FocusedRowHandle Then
                            Else
                                Call deleteRow(productId, productName)
                            End If
                        End If
                    Else
                        ' When the batch grid is visible, Ctrl+Delete removes all selected rows at
                        ' once, and plain Delete passes only the product id to deleteRow, without
                        ' asking.
                        If e.Control Then
                            grvItem.DeleteSelectedRows()
                        Else
                            deleteRow(productId)
                        End If
                    End If
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub
    Private Sub OnButtonClick(sender As Object, e As System.EventArgs)
        Support.StringDateHelpers.ClearInputLanguages()
    End Sub
    Private Sub OnItemGridKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles grvItem.KeyPress
        Dim keyPress As TextBox
        If grdItem.Visible = True Then
            Dim frm = From c As Form In frmMDI.MdiChildren.OfType(Of frmProduct)()
            If frm.Count > 0 Then
                frmProduct.wasSelected(enuFormAction.NEW)
            End If
            ' The entry fields keep their contents while the name column matches the name text, or
            ' while the batch or price column's own editor is focused.
            If grvItem.Columns(grvItemSecColProName).ToString.TrimEnd Like grdItemTxtProName.Text Or _
                grvItem.Columns(grvItemSecColBatchnumber).FocusedEditor Is grvItem.Columns(grvItemSecColBatchnumber).ColumnEdit.Handler Or _
                grvItem.Columns(grvItemSecColPrice).FocusedEditor Is grvItem.Columns(grvItemSecColPrice).ColumnEdit.Handler Then
            Else
                grdItemTxtProName.Text = grvItem.GetFocusedRowCellDisplayText(grvItemSecColProName)
                grdItemTxtPrice.Text = grvItem.GetFocusedRowCellDisplayText(grvItemSecColPrice)
                grdItemLblQty.Text = grvItem.GetFocusedRowCellDisplayText(grvItemSecColQty)
                grdItemLblProId.Text = grvItem.GetFocusedRowCellDisplayText(grvItemSecColProId)
                ' A scratch text box holds the typed character with the caret placed after it.
                keyPress = New TextBox
                keyPress.Text = e.KeyChar
                keyPress.SelectionStart = keyPress.TextLength

                If AscW(e.KeyChar) = Keys.Delete Then
                    Exit Sub
                End If
            End If
        End If
    End Sub
End Class
