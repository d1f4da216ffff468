' Recomputes the cash-detail totals from the rows of dgvCashDetail and writes them into the form's
' total text boxes and label. Every constant comes from ResourceReader offsets, and every number
' format comes from StringTable2. The chkByBalance check box chooses between balance-based and
' discount-based row handling. Later totals are parsed back from text boxes that were filled
' earlier, so the order of assignments matters.
#Region "Imports"

Imports Support

#End Region

Partial Public Class frmCashDetail : Inherits DevExpress.XtraEditors.XtraForm

#Region "Function"

    ''' <summary>
    ''' Per-row sums are gathered first, then the discount, VAT-derived balance and credit are built
    ''' from those sums.
    ''' </summary>
    Private Sub CalculateBalanceTotals()

        Dim iRowCount As Integer = ResourceReader.ReadInt32(11048)
        Dim intCurrentTotalAmount_Balance, intDiscount_Total, dblTotalAmount_Credit As Double
        Dim intCurrentTotalAmountReal As Double = ResourceReader.ReadDouble(11052)
        intCurrentTotalAmount_Balance = ResourceReader.ReadDouble(11060)
        intDiscount_Total = ResourceReader.ReadDouble(11068)
        Dim intAmount_GrandTotal As Double = ResourceReader.ReadDouble(11076)
        Dim iRowCountFirstIndex As Integer = ResourceReader.ReadInt32(11084)
        Dim intAmountReal, intCurrentDiscount As Double
        ' The loop bound is the grid's row count minus a stored offset, and the For loop includes
        ' both bounds.
        Dim iRowCountLastIndex As Integer = dgvCashDetail.Rows.Count - ResourceReader.ReadInt32(11088)

        For iRowCount = iRowCountFirstIndex To iRowCountLastIndex Step ResourceReader.ReadInt32(11132)
            ' A row's amount is the product of two cells, evaluated late-bound on their Object
            ' values.
            intAmountReal = CDbl(dgvCashDetail.Rows(iRowCount).Cells(ResourceReader.ReadInt32(11092)).Value * dgvCashDetail.Rows(iRowCount).Cells(ResourceReader.ReadInt32(11096)).Value)
            intAmount_GrandTotal += intAmountReal

            ' In balance mode, a computed cell gets the amount minus another cell; otherwise a
            ' rate cell gives a per-row discount.
            If chkByBalance.Checked Then
                dgvCashDetail.Rows(iRowCount).Cells(ResourceReader.ReadInt32(11100)).Value = intAmountReal - dgvCashDetail.Rows(iRowCount).Cells(ResourceReader.ReadInt32(11104)).Value
                intCurrentTotalAmountReal += CDbl(dgvCashDetail.Rows(iRowCount).Cells(ResourceReader.ReadInt32(11108)).Value)
                intCurrentTotalAmount_Balance += CDbl(dgvCashDetail.Rows(iRowCount).Cells(ResourceReader.ReadInt32(11112)).Value)
            Else
                ' The discount is the amount times the rate cell, divided by a divisor read from
                ' resources.
                intCurrentDiscount = CDbl(intAmountReal * dgvCashDetail.Rows(iRowCount).Cells(ResourceReader.ReadInt32(11116)).Value / ResourceReader.ReadInt32(11120))
                dgvCashDetail.Rows(iRowCount).Cells(ResourceReader.ReadInt32(11124)).Value = intAmountReal - intCurrentDiscount
                intCurrentTotalAmountReal += CDbl(dgvCashDetail.Rows(iRowCount).Cells(ResourceReader.ReadInt32(11128)).Value)
                intDiscount_Total += intCurrentDiscount
            End If
        Next

        txtTotalAmount_Grand.Text = Format(intAmount_GrandTotal, StringTable2.GetString(9062))

        If chkByBalance.Checked Then
            txtAmount.Text = Format(intCurrentTotalAmount_Balance, StringTable2.GetString(9062))
        Else
            txtAmount.Text = Format(intDiscount_Total, StringTable2.GetString(9062))
        End If

        ' An empty discount box, or one of the stored length, is reset to a stored default so Val
        ' gets a numeric string.
        If txtDiscount.Text = "" Or Len(txtDiscount.Text) = ResourceReader.ReadInt32(11144) Then
            txtDiscount.Text = CStr(ResourceReader.ReadInt32(11148))
        End If

        txtDiscountAmount.Text = Format(intCurrentTotalAmountReal * Val(txtDiscount.Text) / ResourceReader.ReadDouble(11152), StringTable2.GetString(9062))

        Dim dblFORMULA As Double = ResourceReader.ReadDouble(11160)
        ' The initial value is overwritten at once by a ratio derived from the VAT percent.
        dblFORMULA = ResourceReader.ReadDouble(11168) * Val(txtVatPercent.Text) / (ResourceReader.ReadDouble(11176) + Val(txtVatPercent.Text))

        ' The discount is re-read from its formatted text, so its rounding carries into the
        ' balance.
        txtTotalAmount_Balance.Text = Format((intCurrentTotalAmountReal - CDbl(txtDiscountAmount.Text)) * dblFORMULA / ResourceReader.ReadDouble(11184), StringTable2.GetString(9062))
        txtTotalAmount_Grand.Text = Format(intAmount_GrandTotal, StringTable2.GetString(9062))

        ' Credit is what remains after discount and balance, rounded by the Format/CDbl round
        ' trip.
        dblTotalAmount_Credit = CDbl(Format(intCurrentTotalAmountReal - CDbl(txtDiscountAmount.Text) - CDbl(txtTotalAmount_Balance.Text), StringTable2.GetString(9062)))
        txtTotalAmount_Credit.Text = Format(dblTotalAmount_Credit + CDbl(txtTotalAmount_Balance.Text), StringTable2.GetString(9062))
        lblTotalAmount.Text = Format(CDbl(txtTotalAmount_Credit.Text), StringTable2.GetString(9062))

    End Sub

#End Region

End Class
