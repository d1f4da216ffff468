' Recomputes the derived cells of one invoice-grid row whenever the user finishes editing a cell,
' then refreshes the form totals. The single CellEndEdit handler picks one of three modes: a rate
' mode when blnFromPayReceItemRates is set, an export-EOU mode chosen by the bill-type combo, and
' a default mode that also fills the taxable amount and hands the row to CalcTax. Within each mode
' the edited column decides which cells are rewritten. Each mode first needs both quantity and
' unit price to be non-blank. Conversion errors are caught and shown as a warning so they do not
' escape the grid event.
Imports System.Math

Partial Public Class frmInvoiceDetail
    Inherits Form

    ''' <summary>
    ''' Runs after each committed cell edit. e.RowIndex and e.ColumnIndex identify the changed cell,
    ''' and every read and write below stays on that row. If CDbl meets non-numeric text it throws,
    ''' and the Catch takes over. Cells already written on the row keep their new values, and
    ''' RecalculateTotals is skipped.
    ''' </summary>
    Private Sub RecalculateRowTotals(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles _dataGridView.CellEndEdit
        Try
            ' The flag is tested before the bill type, so when it is set the export and default
            ' modes never run, whatever the combo holds.
            If blnFromPayReceItemRates Then
                ' The empty Case arm lets quantity and unit-price edits fall through to the work
                ' below. Edits to any other column leave the row unchanged.
                Select Case e.ColumnIndex
                    Case Me.col_Qty.Index, Me.col_UnitPrice.Index
                    Case Else
                        Exit Sub
                End Select


                Dim decABillQty, decPRBillQty, decQty As Double
                Dim decABillValue, decPRBillValue, decUnitPrice As Double
                Dim decABillRate, decPRBillRate, decAmount As Double

                With _dataGridView
                    ' Trim of an empty cell (Nothing) yields "", so a row still missing its
                    ' quantity or price is left alone until both are filled in.
                    If Trim(.Item("col_Qty", e.RowIndex).Value) = "" Then Exit Sub
                    If Trim(.Item("col_UnitPrice", e.RowIndex).Value) = "" Then Exit Sub
                    If e.ColumnIndex = Me.col_Qty.Index Then
                        decQty = CDbl(Trim(.Item("col_Qty", e.RowIndex).Value))

                        ' Remaining quantity is the bill amount less both previous figures and the
                        ' new quantity, for example 100 - 20 - 30 - 10 leaves 40. A negative
                        ' result is written as it comes.
                        .Item("col_RemainingQty", e.RowIndex).Value = CDbl(.Item("col_BillAmount", e.RowIndex).Value) - CDbl(.Item("col_PrevAB", e.RowIndex).Value) - CDbl(.Item("col_PrevRB", e.RowIndex).Value) - CDbl(.Item("col_Qty", e.RowIndex).Value)

                        decABillQty = CDbl(.Item("col_BillAmount", e.RowIndex).Value)
                        decPRBillQty = 0
                        decABillValue = Round(decABillQty * CDbl(.Item("col_UnitPrice", e.RowIndex).Value), 2)
                        decPRBillValue = 0
                        decUnitPrice = 0
                        decABillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)
                        decPRBillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)
                        ' Gross value is price times quantity, rounded to two places by
                        ' Math.Round, which rounds midpoints to even by default. For example, a
                        ' price of 12.5 and a quantity of 3 give 37.5.
                        decAmount = Round(CDbl(.Item("col_UnitPrice", e.RowIndex).Value) * decQty, 2)
                        .Item("col_GrossValue", e.RowIndex).Value = decAmount

                    ElseIf e.ColumnIndex = Me.col_UnitPrice.Index Then
                        decQty = CDbl(Trim(.Item("col_Qty", e.RowIndex).Value))

                        .Item("col_RemainingQty", e.RowIndex).Value = CDbl(.Item("col_BillAmount", e.RowIndex).Value) - CDbl(.Item("col_PrevAB", e.RowIndex).Value) - CDbl(.Item("col_PrevRB", e.RowIndex).Value) - CDbl(.Item("col_Qty", e.RowIndex).Value)

                        decABillQty = CDbl(.Item("col_BillAmount", e.RowIndex).Value)
                        decPRBillQty = 0
                        decABillValue = Round(decABillQty * CDbl(.Item("col_UnitPrice", e.RowIndex).Value), 2)
                        decPRBillValue = 0
                        decUnitPrice = 0
                        decABillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)
                        decPRBillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)

                        decAmount = Round(CDbl(.Item("col_UnitPrice", e.RowIndex).Value) * decQty, 2)
                        .Item("col_GrossValue", e.RowIndex).Value = decAmount


                    End If
                    ' Whichever branch ran, the gross value left in the cell is the amount it
                    ' worked out.
                    .Item("col_GrossValue", e.RowIndex).Value = decAmount
                End With

                ' Leaving here skips RecalculateTotals at the end, so in this mode this handler
                ' does not refresh the form totals.
                Exit Sub
            End If

            ' SelectedValue is compared with the shared constant. Any other bill type, or no
            ' selection, drops to the default mode in the Else arm.
            If Me.cmbBillType.SelectedValue = Common.Exportinvoice_EOU Then
                Select Case e.ColumnIndex
                    ' This mode also reacts to edits of both tariff columns, but not to direct
                    ' gross-value edits.
                    Case Me.col_Qty.Index, Me.col_UnitPrice.Index, Me.col_TariffValuePercent.Index, Me.col_TariffValue.Index
                    Case Else
                        Exit Sub
                End Select


                Dim decABillQty, decPRBillQty, decQty As Double
                Dim decABillValue, decPRBillValue, decUnitPrice As Double
                Dim decABillRate, decPRBillRate, decAmount As Double

                With _dataGridView
                    If Trim(.Item("col_Qty", e.RowIndex).Value) = "" Then Exit Sub
                    If Trim(.Item("col_UnitPrice", e.RowIndex).Value) = "" Then Exit Sub
                    If e.ColumnIndex = Me.col_Qty.Index Then
                        decQty = CDbl(Trim(.Item("col_Qty", e.RowIndex).Value))

                        .Item("col_RemainingQty", e.RowIndex).Value = CDbl(.Item("col_BillAmount", e.RowIndex).Value) - CDbl(.Item("col_PrevAB", e.RowIndex).Value) - CDbl(.Item("col_PrevRB", e.RowIndex).Value) - CDbl(.Item("col_Qty", e.RowIndex).Value)

                        decABillQty = CDbl(.Item("col_BillAmount", e.RowIndex).Value)
                        decPRBillQty = 0
                        decABillValue = Round(decABillQty * CDbl(.Item("col_UnitPrice", e.RowIndex).Value), 2)
                        decPRBillValue = 0
                        decUnitPrice = 0
                        decABillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)
                        decPRBillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)
                        decAmount = Round(CDbl(.Item("col_UnitPrice", e.RowIndex).Value) * decQty, 2)
                        .Item("col_GrossValue", e.RowIndex).Value = decAmount


                    ElseIf e.ColumnIndex = Me.col_UnitPrice.Index Then
                        ' Unlike the quantity edit, a unit-price edit in this mode leaves
                        ' col_RemainingQty as it was.
                        decQty = CDbl(Trim(.Item("col_Qty", e.RowIndex).Value))


                        decABillQty = CDbl(.Item("col_BillAmount", e.RowIndex).Value)
                        decPRBillQty = 0
                        decABillValue = Round(decABillQty * CDbl(.Item("col_UnitPrice", e.RowIndex).Value), 2)
                        decPRBillValue = 0
                        decUnitPrice = 0
                        decABillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)
                        decPRBillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)

                        decAmount = Round(CDbl(.Item("col_UnitPrice", e.RowIndex).Value) * decQty, 2)
                        .Item("col_GrossValue", e.RowIndex).Value = decAmount


                    ElseIf e.ColumnIndex = Me.col_TariffValue.Index Then

                        ' Here the gross value is price times quantity without rounding, unlike
                        ' the quantity and price branches.
                        decAmount = CDbl(.Item("col_UnitPrice", e.RowIndex).Value) * CDbl(.Item("col_Qty", e.RowIndex).Value)
                        .Item("col_GrossValue", e.RowIndex).Value = decAmount
                        ' Tariff percent is how far the tariff value sits above the gross value,
                        ' in percent: a gross of 200 and a tariff value of 250 give 250*100/200 -
                        ' 100 = 25. With a zero gross, the Double division yields Infinity or NaN
                        ' rather than throwing, and that value is written to the cell.
                        Dim decTariffValuePercent = Round(((CDbl(.Item("col_TariffValue", e.RowIndex).Value) * 100 / decAmount) - 100), 2)
                        .Item("col_TariffValuePercent", e.RowIndex).Value = decTariffValuePercent

                    ElseIf e.ColumnIndex = Me.col_TariffValuePercent.Index Then

                        ' The percent is always recomputed from the tariff value and the gross, so
                        ' a typed percent is replaced by the derived one.
                        decAmount = CDbl(.Item("col_UnitPrice", e.RowIndex).Value) * CDbl(.Item("col_Qty", e.RowIndex).Value)
                        Dim decTariffValuePercent = Round(((CDbl(.Item("col_TariffValue", e.RowIndex).Value) * 100 / decAmount) - 100), 2)
                        .Item("col_GrossValue", e.RowIndex).Value = decAmount
                        .Item("col_TariffValuePercent", e.RowIndex).Value = decTariffValuePercent

                    End If
                    ' The gross value is again left as the amount the branch worked out.
                    .Item("col_GrossValue", e.RowIndex).Value = decAmount
                End With
            Else
                ' In the default mode the gross value can be edited directly, while an edit to the
                ' tariff value column is ignored.
                Select Case e.ColumnIndex
                    Case Me.col_Qty.Index, Me.col_UnitPrice.Index, Me.col_GrossValue.Index, Me.col_TariffValuePercent.Index
                    Case Else
                        Exit Sub
                End Select


                Dim decABillQty, decPRBillQty, decQty As Double
                Dim decABillValue, decPRBillValue, decUnitPrice As Double
                Dim decABillRate, decPRBillRate, decAmount As Double

                With _dataGridView
                    If Trim(.Item("col_Qty", e.RowIndex).Value) = "" Then Exit Sub
                    If Trim(.Item("col_UnitPrice", e.RowIndex).Value) = "" Then Exit Sub
                    If e.ColumnIndex = Me.col_Qty.Index Then
                        decQty = CDbl(Trim(.Item("col_Qty", e.RowIndex).Value))

                        .Item("col_RemainingQty", e.RowIndex).Value = CDbl(.Item("col_BillAmount", e.RowIndex).Value) - CDbl(.Item("col_PrevAB", e.RowIndex).Value) - CDbl(.Item("col_PrevRB", e.RowIndex).Value) - CDbl(.Item("col_Qty", e.RowIndex).Value)

                        decABillQty = CDbl(.Item("col_BillAmount", e.RowIndex).Value)
                        decPRBillQty = 0
                        decABillValue = Round(decABillQty * CDbl(.Item("col_UnitPrice", e.RowIndex).Value), 2)
                        decPRBillValue = 0
                        decUnitPrice = 0
                        decABillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)
                        decPRBillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)
                        decAmount = Round(CDbl(.Item("col_UnitPrice", e.RowIndex).Value) * decQty, 2)
                        .Item("col_GrossValue", e.RowIndex).Value = decAmount
                        ' Taxable amount mirrors the gross value before CalcTax runs, so CalcTax
                        ' finds the row's amounts already updated.
                        .Item("col_TaxableAmt", e.RowIndex).Value = decAmount
                        ' CalcTax receives the row index, the bill amount times unit price rounded
                        ' to two places, the row's TaxPercent as both rates, the additional-tax
                        ' cell as it stands, and zero for the second value.
                        CalcTax(e.RowIndex, decABillValue, decABillRate, .Item("col_AdditionalTax", e.RowIndex).Value, decPRBillValue, decPRBillRate)

                    ElseIf e.ColumnIndex = Me.col_UnitPrice.Index Then
                        decQty = CDbl(Trim(.Item("col_Qty", e.RowIndex).Value))
                        .Item("col_RemainingQty", e.RowIndex).Value = CDbl(.Item("col_BillAmount", e.RowIndex).Value) - CDbl(.Item("col_PrevAB", e.RowIndex).Value) - CDbl(.Item("col_PrevRB", e.RowIndex).Value) - CDbl(.Item("col_Qty", e.RowIndex).Value)

                        decABillQty = CDbl(.Item("col_BillAmount", e.RowIndex).Value)
                        decPRBillQty = 0
                        decABillValue = Round(decABillQty * CDbl(.Item("col_UnitPrice", e.RowIndex).Value), 2)
                        decPRBillValue = 0
                        decUnitPrice = 0
                        decABillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)
                        decPRBillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)

                        decAmount = Round(CDbl(.Item("col_UnitPrice", e.RowIndex).Value) * decQty, 2)
                        .Item("col_GrossValue", e.RowIndex).Value = decAmount
                        .Item("col_TaxableAmt", e.RowIndex).Value = decAmount
                        CalcTax(e.RowIndex, decABillValue, decABillRate, .Item("col_AdditionalTax", e.RowIndex).Value, decPRBillValue, decPRBillRate)

                    ElseIf e.ColumnIndex = Me.col_GrossValue.Index Then

                        decABillQty = CDbl(.Item("col_BillAmount", e.RowIndex).Value)
                        decPRBillQty = 0
                        decABillValue = Round(decABillQty * CDbl(.Item("col_UnitPrice", e.RowIndex).Value), 2)
                        decPRBillValue = 0
                        decUnitPrice = CDbl(.Item("col_UnitPrice", e.RowIndex).Value)
                        decABillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)
                        decPRBillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)

                        ' A typed gross value overrides price times quantity. It is rounded to two
                        ' places and copied into the taxable amount, so 150.456 becomes 150.46 in
                        ' both cells.
                        decAmount = Round(CDbl(.Item("col_GrossValue", e.RowIndex).Value), 2)
                        .Item("col_GrossValue", e.RowIndex).Value = decAmount
                        .Item("col_TaxableAmt", e.RowIndex).Value = decAmount
                        CalcTax(e.RowIndex, decABillValue, decABillRate, .Item("col_AdditionalTax", e.RowIndex).Value, decPRBillValue, decPRBillRate)
                    ElseIf e.ColumnIndex = Me.col_TariffValuePercent.Index Then

                        decABillQty = CDbl(.Item("col_BillAmount", e.RowIndex).Value)
                        decPRBillQty = 0
                        decABillValue = Round(decABillQty * CDbl(.Item("col_UnitPrice", e.RowIndex).Value), 2)
                        decPRBillValue = 0
                        decUnitPrice = CDbl(.Item("col_UnitPrice", e.RowIndex).Value)
                        decABillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)
                        decPRBillRate = CDbl(.Item("col_TaxPercent", e.RowIndex).Value)

                        ' Editing the tariff percent in this mode resets gross and taxable to the
                        ' unrounded product of price and quantity.
                        decAmount = CDbl(.Item("col_UnitPrice", e.RowIndex).Value) * CDbl(.Item("col_Qty", e.RowIndex).Value)

                        .Item("col_GrossValue", e.RowIndex).Value = decAmount
                        .Item("col_TaxableAmt", e.RowIndex).Value = decAmount

                        CalcTax(e.RowIndex, decABillValue, decABillRate, .Item("col_AdditionalTax", e.RowIndex).Value, decPRBillValue, decPRBillRate)

                    End If
                    ' This runs after CalcTax, so the gross cell ends as the amount that
                    ' TaxableAmt also holds.
                    .Item("col_GrossValue", e.RowIndex).Value = decAmount
                End With
            End If
' Reached only after the export and default modes, once the row's cells have been written, so the
' totals include this edit.
RecalculateTotals()

        Catch ex As Exception
            ' The exception text is shown in a warning box captioned with Msg, and the edited cell
            ' keeps what the user typed.
            MessageBox.Show(ex.Message, Msg, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

End Class
