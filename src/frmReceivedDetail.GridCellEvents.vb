' Recomputes a detail row's price after discount when one of its cells is edited, and runs actions
' when certain columns are clicked. The edit handler picks a formula by the edited column index,
' writes the result into colPriceAftDiscount, then calls CalculateReceivedTotals so the form
' totals follow the row. The click handler passes the clicked column's name to ValidateAndSave or
' ProcessEntry, or opens frmManageDetail as a modal dialog.
Imports Support

Partial Public Class frmReceivedDetail
    Inherits Form

    Private Sub RecalculateRowTotals(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData.CellEndEdit
        Dim QtyPriceAmo, DiscAmo, LineAmo, PctDiscAmo, GrossAmo As Double
        Try
            Select Case e.ColumnIndex
                Case 0

                Case 2, 3
                    ' Both discount cells are cleared only when quantity and price are both
                    ' nonzero, so editing these columns drops any earlier discount.
                    If dgDetail.Rows(e.RowIndex).Cells(colQty.Index).Value <> 0 And dgDetail.Rows(e.RowIndex).Cells(colPricePerItem.Index).Value <> 0 Then
                        dgDetail.Rows(e.RowIndex).Cells(colDiscountPercent.Index).Value = 0.0
                        dgDetail.Rows(e.RowIndex).Cells(colDiscountAmount.Index).Value = 0.0
                    End If
                    If chkVat.Checked Then
                        ' A discount amount larger than quantity times price is reset, so the
                        ' discounted price cannot go below zero; e.g. 2 × 10 = 20 with a discount
                        ' of 25 gives a discount of 0.
                        If dgDetail.Rows(e.RowIndex).Cells(colQty.Index).Value * dgDetail.Rows(e.RowIndex).Cells(colPricePerItem.Index).Value < dgDetail.Rows(e.RowIndex).Cells(colDiscountAmount.Index).Value Then dgDetail.Rows(e.RowIndex).Cells(colDiscountAmount.Index).Value = 0.0
                    End If
                    QtyPriceAmo = CDbl(dgDetail.Rows(e.RowIndex).Cells(colQty.Index).Value * dgDetail.Rows(e.RowIndex).Cells(colPricePerItem.Index).Value)
                    ' chkVat selects the discount form: checked subtracts the fixed amount,
                    ' unchecked applies the percentage.
                    If chkVat.Checked Then
                        dgDetail.Rows(e.RowIndex).Cells(colPriceAftDiscount.Index).Value = QtyPriceAmo - dgDetail.Rows(e.RowIndex).Cells(colDiscountAmount.Index).Value
                    Else
                        ' E.g. quantity 4 × price 25 = 100 at 10 percent gives DiscAmo 10 and a
                        ' discounted price of 90.
                        DiscAmo = CDbl(QtyPriceAmo * dgDetail.Rows(e.RowIndex).Cells(colDiscountPercent.Index).Value / 100)
                        dgDetail.Rows(e.RowIndex).Cells(colPriceAftDiscount.Index).Value = QtyPriceAmo - DiscAmo
                    End If
                    CalculateReceivedTotals()

                Case 4

                Case 5
                    LineAmo = CDbl(dgDetail.Rows(e.RowIndex).Cells(colQty.Index).Value * dgDetail.Rows(e.RowIndex).Cells(colPricePerItem.Index).Value)
                    ' The same cap as above, applied whether or not chkVat is checked.
                    If dgDetail.Rows(e.RowIndex).Cells(colDiscountAmount.Index).Value > LineAmo Then dgDetail.Rows(e.RowIndex).Cells(colDiscountAmount.Index).Value = 0.0
                    dgDetail.Rows(e.RowIndex).Cells(colPriceAftDiscount.Index).Value = LineAmo - dgDetail.Rows(e.RowIndex).Cells(colDiscountAmount.Index).Value
                    CalculateReceivedTotals()

                Case 6
                    GrossAmo = CDbl(dgDetail.Rows(e.RowIndex).Cells(colQty.Index).Value * dgDetail.Rows(e.RowIndex).Cells(colPricePerItem.Index).Value)
                    PctDiscAmo = CDbl(GrossAmo * dgDetail.Rows(e.RowIndex).Cells(colDiscountPercent.Index).Value / 100)
                    dgDetail.Rows(e.RowIndex).Cells(colPriceAftDiscount.Index).Value = GrossAmo - PctDiscAmo
                    CalculateReceivedTotals()

            End Select
        Catch ex As Exception
            ' Any exception from the cell arithmetic is shown in a message box, and cells written
            ' before it keep their new values.
            MessageBox.Show(ex.Message, StringTable2.GetString(3688), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub HandleDetailCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData.CellClick
        Select Case e.ColumnIndex
            Case 0, 1

            Case 5

            Case 9
                ' The column name is passed on, so the callee receives the name and not the index.
                ValidateAndSave(dgDetail.Columns(e.ColumnIndex).Name)

            Case 10
                ProcessEntry(dgDetail.Columns(e.ColumnIndex).Name)
                dgLot.Focus()

            Case 16
                DatabaseModule.Caption = StringTable2.GetString(237274)
                Support.ReportContext.ActiveDocument.MessageForm = My.Forms.frmManageDetail
                ' The form is stored on the active document before being shown, after the caption
                ' is set.
                Support.ModalDialogShower.Invoke(Support.ReportContext.ActiveDocument.MessageForm)

        End Select
    End Sub
End Class
