' Fills each quotation detail row of the report from the open quotation form's details grid, one
' grid row per detail Format event, while summing line totals into _totalAmount.
Imports DataDynamics.ActiveReports
Partial Public Class arQuotationA402
    Inherits ActiveReport



    Private Sub PrintDetail(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailSection.Format
        txtItem.Text = CStr(_quotationNo) & ""
        Dim frm As frmQuotationDetail = frmQuotationDetail
        txtDescription.Text = Trim(CStr(frm.dgvDetails.Rows(_currentRow).Cells("sDes").Value))
        Dim isChecked As Boolean
        ' The warranty text is added only when the row has a non-blank warranty expiry and the
        ' form shows warranty, and it follows the description with no separator.
        If Trim(CStr(frm.dgvDetails.Rows(_currentRow).Cells("dWrantyExp").Value)) <> "" Then
            isChecked = frm.ShowWarranty
            If isChecked Then txtDescription.Text = txtDescription.Text & "Warranty : " & Trim(CStr(frm.dgvDetails.Rows(_currentRow).Cells("dWrantyExp").Value))
        End If
        txtQty.Text = Format(CDbl(frm.dgvDetails.Rows(_currentRow).Cells("iQty").Value), "#,##0.00")
        txtUnit.Text = Trim(CStr(frm.dgvDetails.Rows(_currentRow).Cells("sUnit").Value))
        txtPrice.Text = Format(CDbl(frm.dgvDetails.Rows(_currentRow).Cells("curPrice").Value), "#,##0.00")
        isChecked = frmQuotationDetail.chkVat.Checked
        If isChecked Then
            txtCashPrice.Text = Format(CDbl(frm.dgvDetails.Rows(_currentRow).Cells("curCashPrice").Value), "#,##0.00")
        Else
            ' Without VAT, the cash price shows the cell's raw text unformatted.
            txtCashPrice.Text = CStr(frm.dgvDetails.Rows(_currentRow).Cells("curCashPrice").Value) & ""
        End If
        txtTotal.Text = Format(CDbl(frm.dgvDetails.Rows(_currentRow).Cells("curTotal").Value), "#,##0.00")
        frm = Nothing
        ' The total is read back from the formatted text, so it is rounded to two decimals: 10.456
        ' shows as "10.46" and adds 10.46.
        _totalAmount += CDbl(txtTotal.Text)
        ' Moves to the next grid row, so the next Format event reads it.
        _currentRow += 1
    End Sub

End Class
