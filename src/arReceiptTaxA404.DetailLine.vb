' Fills one report detail row each time the Detail section formats, reading the row of the invoice
' form's item grid selected by _rowCounter and then advancing _rowCounter so the next call reads
' the next grid row. When amounts are shown, each row's amount is added to _runningTotal, which
' persists across calls; otherwise the form's blank-value text fills the money fields.
Imports DataDynamics.ActiveReports

Partial Public Class arReceiptTaxA404
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub DetailFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        txtSerialNo.Text = _pageIndex & Support.StringTable2.GetString(3425)

        With frmInvoiceDetail
            txtItemCode.Text = Trim(CStr(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256488)).Value))
            txtDescription.Text = Trim(CStr(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256492)).Value))
            txtQuantity.Text = Format(CDbl(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256496)).Value), Support.StringTable2.GetString(9062))
            txtUnit.Text = Trim(CStr(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256500)).Value))

            ' Extra detail text is appended to the description only when this cell is non-blank
            ' and chkAppendDetails is checked.
            If Trim(CStr(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256504)).Value)) <> "" Then
                If .chkAppendDetails.Checked Then txtDescription.Text = txtDescription.Text & Support.StringTable2.GetString(130359) & Trim(CStr(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256520)).Value))
            End If
        End With

        If frmInvoiceDetail.chkShowAmounts.Checked Then
            With frmInvoiceDetail
                txtRate.Text = Format(CDbl(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256524)).Value), Support.StringTable2.GetString(9062))
                If frmInvoiceDetail.optTaxAmount.Checked Then
                    txtTax.Text = Format(CDbl(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256528)).Value), Support.StringTable2.GetString(9062))
                Else
                    ' Val returns 0 for text that does not start with a number, so a non-numeric
                    ' last cell makes the tax 0 instead of raising an error as CDbl would.
                    txtTax.Text = Format(CDbl(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256532)).Value) * CDbl(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256536)).Value) / Support.ResourceReader.ReadDouble(256540) * Val(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256548)).Value.ToString()), Support.StringTable2.GetString(9062))
                End If
                ' The tax is read back from its formatted text, so the amount uses the rounded tax
                ' shown on the report.
                txtAmount.Text = Format(CDbl(.dgvItems.Rows(_rowCounter).Cells(Support.ResourceReader.ReadInt32(256552)).Value) + CDbl(txtTax.Text), Support.StringTable2.GetString(9062))
            End With
            ' The total is also summed from formatted text, so it matches the printed amounts
            ' rather than the unrounded values.
            _runningTotal += CDbl(txtAmount.Text)
        Else
            With frmInvoiceDetail
                txtRate.Text = .txtBlankValue.Text
                txtTax.Text = .txtBlankValue.Text
                txtAmount.Text = .txtBlankValue.Text
            End With
        End If

        ' This must stay last, because every cell read above depends on the current _rowCounter.
        _rowCounter = _rowCounter + Support.ResourceReader.ReadInt32(256556)
    End Sub

End Class
