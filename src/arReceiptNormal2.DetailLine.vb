' Fills each detail line of the receipt report from one row of the invoice form's item grid. On
' every DetailSection Format event the handler reads cells of dgvItems at the _rowIndex cursor and
' formats them into the line's text boxes, following the form's checkboxes and radio button. When
' money printing is on, it also adds each line's amount to _amountTotal. The cursor is moved
' forward at the end, so each Format call consumes the next grid row.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arReceiptNormal2
    Inherits DataDynamics.ActiveReports.ActiveReport


    Private Sub FormatReceiptLines(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailSection.Format

        ' The line label is built from _currentPage, not from _rowIndex.
        txtLineNumber.Text = CStr(_currentPage) & Global.Support.StringTable2.GetString(3425)
        With My.Forms.frmInvoiceDetail
            If .chkShowItemCode.Checked Then
                ' With item codes shown, the description joins two trimmed cells with a table
                ' string between them. Otherwise it uses one cell.
                txtDescription.Text = Trim(CStr(.dgvItems.Rows(_rowIndex).Cells(Global.Support.ResourceReader.ReadInt32(230848)).Value)) & Global.Support.StringTable2.GetString(69588) & Trim(CStr(.dgvItems.Rows(_rowIndex).Cells(Global.Support.ResourceReader.ReadInt32(230852)).Value))
            Else
                txtDescription.Text = Trim(CStr(.dgvItems.Rows(_rowIndex).Cells(Global.Support.ResourceReader.ReadInt32(230856)).Value))
            End If
            ' Remarks are appended only when this cell is non-blank and chkShowRemarks is checked.
            If Trim(CStr(.dgvItems.Rows(_rowIndex).Cells(Global.Support.ResourceReader.ReadInt32(230860)).Value)) <> "" Then
                If .chkShowRemarks.Checked Then
                    txtDescription.Text = txtDescription.Text & Global.Support.StringTable2.GetString(130359) & Trim(CStr(.dgvItems.Rows(_rowIndex).Cells(Global.Support.ResourceReader.ReadInt32(230876)).Value))
                End If
            End If
            ' CDbl raises an exception if the cell holds non-numeric text.
            txtQuantity.Text = Format(CDbl(.dgvItems.Rows(_rowIndex).Cells(Global.Support.ResourceReader.ReadInt32(230880)).Value), Global.Support.StringTable2.GetString(9062))
            txtUnit.Text = Trim(CStr(.dgvItems.Rows(_rowIndex).Cells(Global.Support.ResourceReader.ReadInt32(230884)).Value))
        End With
        If My.Forms.frmInvoiceDetail._chkPrintMoney.Checked Then
            With My.Forms.frmInvoiceDetail
                txtUnitPrice.Text = Format(CDbl(.dgvItems.Rows(_rowIndex).Cells(Global.Support.ResourceReader.ReadInt32(230888)).Value), Global.Support.StringTable2.GetString(9062))
                If My.Forms.frmInvoiceDetail.rdoDiscountAmount.Checked Then
                    txtDiscount.Text = Format(CDbl(.dgvItems.Rows(_rowIndex).Cells(Global.Support.ResourceReader.ReadInt32(230892)).Value), Global.Support.StringTable2.GetString(9062))
                Else
                    ' A non-amount discount prints the raw cell value plus a suffix, with no
                    ' number format.
                    txtDiscount.Text = CStr(.dgvItems.Rows(_rowIndex).Cells(Global.Support.ResourceReader.ReadInt32(230896)).Value & Global.Support.StringTable2.GetString(10647))
                End If
                txtAmount.Text = Format(CDbl(.dgvItems.Rows(_rowIndex).Cells(Global.Support.ResourceReader.ReadInt32(230900)).Value), Global.Support.StringTable2.GetString(9062))
            End With
            ' The total re-parses the displayed text, so it sums the formatted values rather than
            ' the raw cell values.
            _amountTotal = _amountTotal + CDbl(txtAmount.Text)
        Else
            With My.Forms.frmInvoiceDetail
                ' Hidden money puts the same placeholder text in all three fields and leaves
                ' _amountTotal unchanged.
                txtUnitPrice.Text = .txtHiddenPrice.Text
                txtDiscount.Text = .txtHiddenPrice.Text
                txtAmount.Text = .txtHiddenPrice.Text
            End With
        End If

        ' Without this step, the next Format call would print the same grid row again.
        _rowIndex = _rowIndex + Global.Support.ResourceReader.ReadInt32(230904)
    End Sub

End Class
