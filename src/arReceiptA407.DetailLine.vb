' Fills one detail line of the receipt for each Format event, using the invoice detail grid row
' that the shared _rowIndex cursor points to. The description, units and unit of measure come from
' the grid on every call. Rate, tax and extension are filled only when print money is checked, and
' the extension is added into _totalAmount.
Imports Support

Partial Public Class arReceiptA407
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Each call reads row _rowIndex and moves the cursor only at the end, so Format must fire once
    ''' per grid row, in order.
    ''' </summary>
    Private Sub OnDetailFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        txtSerialNo.Text = CStr(_currentPage) & StringTable2.GetString(3425)
        With ReportContext.ActiveDocument.InvoiceDetail
            If ._showIdCheckBox.Checked Then
                txtDescription.Text = CStr(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208104)).Value) & StringTable2.GetString(69588) & CStr(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208108)).Value)
            Else
                txtDescription.Text = CStr(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208112)).Value)
            End If
            ' Extra detail text is added only when this cell is not empty and chkShowDetails is
            ' checked.
            If CStr(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208116)).Value) <> "" Then
                If .chkShowDetails.Checked Then
                    txtDescription.Text = txtDescription.Text & StringTable2.GetString(130359) & CStr(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208132)).Value)
                End If
            End If
            ' CDbl throws if the cell is empty or not numeric.
            txtUnits.Text = Format(CDbl(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208136)).Value), StringTable2.GetString(9062))
            txtUOM.Text = CStr(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208140)).Value)
        End With
        If ReportContext.ActiveDocument.InvoiceDetail._chkPrintMoney.Checked Then
            With ReportContext.ActiveDocument.InvoiceDetail
                txtRate.Text = Format(CDbl(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208144)).Value), StringTable2.GetString(9062))
                If frmInvoiceDetail.optFixedTax.Checked Then
                    txtTax.Text = Format(CDbl(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208148)).Value), StringTable2.GetString(9062))
                Else
                    ' This multiplies two cells, divides by a stored divisor, and multiplies by
                    ' Val of a fourth cell. Val returns 0 for text that is not numeric, so the tax
                    ' becomes zero instead of failing.
                    txtTax.Text = Format(CDbl(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208152)).Value) * CDbl(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208156)).Value) / ResourceReader.ReadDouble(208160) * Val(CStr(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208168)).Value)), StringTable2.GetString(9062))
                End If
                ' Reads back txtTax.Text, so the tax must be filled in first.
                txtExt.Text = Format(CDbl(.dgvItems.Rows(_rowIndex).Cells(ResourceReader.ReadInt32(208172)).Value) + CDbl(txtTax.Text), StringTable2.GetString(9062))
            End With
            ' This adds the formatted text, so the total sums the same rounded values that are
            ' shown on the report.
            _totalAmount += CDbl(txtExt.Text)
        Else
            With ReportContext.ActiveDocument.InvoiceDetail
                ' When money is hidden, the line total is left out of _totalAmount.
                txtRate.Text = .txtBlank.Text
                txtTax.Text = .txtBlank.Text
                txtExt.Text = .txtBlank.Text
            End With
        End If
        _rowIndex += ResourceReader.ReadInt32(208176)
    End Sub

End Class
