' Keeps the amount cells of a quotation grid row consistent as the user edits it, and routes
' clicks on certain cells to save, code-validation or detail-dialog actions. Both handlers
' subtract an offset read from ResourceReader from the event's column index and branch on the
' result, so each case matches a column counted from that offset. Each cell access resolves the
' edited row again through the same chain of holders, starting from grdQuotationDetail and the
' event's row index. Each editing branch that changes an amount ends with CalculateTotals, so the
' form totals follow the row values.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports Support

Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

#Region "........Grid Control.........Events"
    ''' <summary>
    ''' Runs after a cell edit is committed. Products and differences go through the late-bound
    ''' object helpers first and are converted to Double only at the end, so cells holding numbers
    ''' as objects or text are multiplied as values.
    ''' </summary>
    Private Sub RecalculateRowTotals(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvData.CellEndEdit
        ' Scratch values for the current row only; none of them outlive the call.
        Dim grossAmount, discountAmount, rowAmount, lineDiscount, lineAmount As Double
        Dim firstCheck, secondCheck As Boolean
        ' Subtracting the resource offset makes case 0 the first handled column. Any column whose
        ' difference is not 0 to 5 falls through with no change.
        Select Case CellEventColumnIndexReader.Invoke(e) - ResourceReader.ReadInt32(100636)
            ' The first column after the offset triggers no recalculation.
            Case 0
            Case 1, 2
                ' Combines two equality tests with a late-bound Or. The result is true when either
                ' of two row cells equals its comparison value; each comparison passes a flag
                ' taken from a resource integer being nonzero.
                firstCheck = ObjectToBooleanConverter.Invoke(LateBoundOrOperator.Invoke(LateBoundEqualsOperator.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100640))), ResourceReader.ReadInt32(100644), ResourceReader.ReadInt32(100648) <> 0), LateBoundEqualsOperator.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100652))), ResourceReader.ReadInt32(100656), ResourceReader.ReadInt32(100660) <> 0)))
                If firstCheck Then
                    ' When either cell matched, two other cells of the row are overwritten with
                    ' fixed doubles before any amount is computed, so the computation below uses
                    ' the reset values.
                    CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100664)), ResourceReader.ReadDouble(100668))
                    CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100676)), ResourceReader.ReadDouble(100680))
                End If
                ' In flat-discount mode the discount is an absolute amount rather than a rate.
                firstCheck = CheckedStateReader.Invoke(chkFlatDiscount)
                If firstCheck Then
                    ' Tests whether the product of two cells is smaller than a third cell. When it
                    ' is, the discount cell is reset on the next line, so the net amount computed
                    ' below cannot come from a discount above the gross.
                    secondCheck = LessThanComparer.Invoke(ObjectMultiplier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100688))), CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100692)))), CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100696))), ResourceReader.ReadInt32(100700) <> 0)
                    If secondCheck Then CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100704)), ResourceReader.ReadDouble(100708))
                End If
                ' Gross amount is the product of two row cells; for example 4 and 25 give 100.
                grossAmount = ValueToDoubleConverter.Invoke(ObjectMultiplier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100716))), CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100720)))))
                secondCheck = CheckedStateReader.Invoke(chkFlatDiscount)
                If secondCheck Then
                    ' Flat mode writes gross minus the discount cell; with gross 100 and a
                    ' discount of 10 the cell becomes 90.
                    CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100724)), ValueSubtractor.Invoke(grossAmount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100728)))))
                Else
                    ' Rate mode scales the gross by a cell value and divides by a resource
                    ' integer. With gross 100, a cell value of 5 and divisor D, the discount is
                    ' 500 / D.
                    discountAmount = ValueToDoubleConverter.Invoke(ObjectDivider.Invoke(ObjectMultiplier.Invoke(grossAmount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100732)))), ResourceReader.ReadInt32(100736)))
                    ' The net cell receives gross minus the derived discount as a Double.
                    CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100740)), grossAmount - discountAmount)
                End If
                ' Row totals must be written before CalculateTotals runs, because it has to see
                ' the updated cells.
                Call CalculateTotals()
            Case 3
                ' Removes every occurrence of a string-table text from a cell's text and writes
                ' the result into a cell. The amounts are left unchanged, so no totals are
                ' recalculated.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100744)), TextReplacer.Invoke(SelfHolder134.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100748)))), StringTable2.GetString(232), ""))
            Case 4
                rowAmount = ValueToDoubleConverter.Invoke(ObjectMultiplier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100752))), CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100756)))))
                ' When the entered cell value exceeds the row amount it is reset to a fixed
                ' double. The subtraction below then stays within the row amount.
                secondCheck = GreaterThanComparer.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100760))), rowAmount, ResourceReader.ReadInt32(100764) <> 0)
                If secondCheck Then CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100768)), ResourceReader.ReadDouble(100772))
                ' Net is the row amount minus that cell, read after any reset.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100780)), ValueSubtractor.Invoke(rowAmount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100784)))))
                Call CalculateTotals()
            Case 5
                ' Mirrors the rate branch above: line amount as a product, discount as amount
                ' times rate over a resource divisor.
                lineAmount = ValueToDoubleConverter.Invoke(ObjectMultiplier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100788))), CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100792)))))
                lineDiscount = ValueToDoubleConverter.Invoke(ObjectDivider.Invoke(ObjectMultiplier.Invoke(lineAmount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100796)))), ResourceReader.ReadInt32(100800)))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdQuotationDetail), CellEventRowIndexReader.Invoke(e))), ResourceReader.ReadInt32(100804)), lineAmount - lineDiscount)
                ' Totals are recomputed last, after the net cell is written.
                Call CalculateTotals()
        End Select
    End Sub

    ''' <summary>
    ''' Acts on clicks in cell content, using the same offset scheme as the edit handler but a
    ''' different offset value.
    ''' </summary>
    Private Sub HandleGridCellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvData.CellContentClick
        Select Case CellEventColumnIndexReader.Invoke(e) - ResourceReader.ReadInt32(100808)
            Case 0
                ' Passes the name of the clicked grid column, not its value, to
                ' ConfirmAndSaveQuotation.
                Me.ConfirmAndSaveQuotation(ColumnNameReader.Invoke(ColumnAtIndexGetter.Invoke(GridColumnsGetter.Invoke(grdQuotationDetail), CellEventColumnIndexReader.Invoke(e))))
            Case 1
                ' Validates using the clicked column's name, then passes txtItemCode to Holder043.
                Me.ValidateCode(ColumnNameReader.Invoke(ColumnAtIndexGetter.Invoke(GridColumnsGetter.Invoke(grdQuotationDetail), CellEventColumnIndexReader.Invoke(e))))
                Holder043.Invoke(txtItemCode)
            ' Cases 2 to 5 and any other value do nothing on click.
            Case 6
                ' The caption is set before the dialog is shown, so it is already in place when
                ' the dialog opens.
                DatabaseModule.Caption = StringTable2.GetString(75262)
                ' Stores the frmManageDetail default instance as the active document, then passes
                ' that same instance to ModalDialogShower.
                ReportContext.ActiveDocument.Instance = My.Forms.frmManageDetail
                ModalDialogShower.Invoke(ReportContext.ActiveDocument.Instance)
        End Select
    End Sub
#End Region
End Class
