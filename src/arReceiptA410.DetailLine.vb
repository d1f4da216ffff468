' Fills one detail line of the receipt each time the report formats its detail section, reading
' cells from the invoice screen's item grid at the row held in _itemCount. It builds the name text
' from grid cells and on-screen options, sets quantity and unit, and either fills the price, VAT
' and amount or blanks them. Printed amounts are added to _amountTotal, and _itemCount then moves
' on so the next format call reads the next row.
Partial Public Class arReceiptA410
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub DetailFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

        txtNo.Text = _currentRow & Global.Support.StringTable2.GetString(3425)

        ' Column indexes for every cell read below come from ReadInt32 lookups, not literals.
        With Support.ReportContext.ActiveDocument.InvoiceDetail
            If ._showIdCheckBox.Checked Then
                txtName.Text = Trim(CStr(.dgvItems.Rows(_itemCount).Cells(Global.Support.ResourceReader.ReadInt32(219604)).Value)) & Global.Support.StringTable2.GetString(69588) & Trim(CStr(.dgvItems.Rows(_itemCount).Cells(Global.Support.ResourceReader.ReadInt32(219608)).Value))
            Else
                txtName.Text = Trim(CStr(.dgvItems.Rows(_itemCount).Cells(Global.Support.ResourceReader.ReadInt32(219612)).Value))
            End If

            ' The description is appended only when the tested cell has text after trimming and
            ' the print-description box is checked.
            If Trim(CStr(.dgvItems.Rows(_itemCount).Cells(Global.Support.ResourceReader.ReadInt32(219616)).Value)) <> "" Then
                If ._chkPrintDescription.Checked Then
                    txtName.Text = txtName.Text & Global.Support.StringTable2.GetString(130359) & Trim(CStr(.dgvItems.Rows(_itemCount).Cells(Global.Support.ResourceReader.ReadInt32(219632)).Value))
                End If
            End If

            txtQty.Text = Format(.dgvItems.Rows(_itemCount).Cells(Global.Support.ResourceReader.ReadInt32(219636)).Value, Global.Support.StringTable2.GetString(9062))
            txtUnit.Text = Trim(CStr(.dgvItems.Rows(_itemCount).Cells(Global.Support.ResourceReader.ReadInt32(219640)).Value))
        End With

        If Support.ReportContext.ActiveDocument.InvoiceDetail._chkPrintMoney.Checked Then
            With Support.ReportContext.ActiveDocument.InvoiceDetail
                txtPrice.Text = Format(.dgvItems.Rows(_itemCount).Cells(Global.Support.ResourceReader.ReadInt32(219644)).Value, Global.Support.StringTable2.GetString(9062))

                ' The VAT display mode is read from the default frmInvoiceDetail form instance,
                ' not from the With target.
                If My.Forms.frmInvoiceDetail.rbVatValue.Checked Then
                    txtVat.Text = Format(.dgvItems.Rows(_itemCount).Cells(Global.Support.ResourceReader.ReadInt32(219648)).Value, Global.Support.StringTable2.GetString(9062))
                Else
                    txtVat.Text = CStr(.dgvItems.Rows(_itemCount).Cells(Global.Support.ResourceReader.ReadInt32(219652)).Value & Global.Support.StringTable2.GetString(10647))
                End If

                txtAmount.Text = Format(.dgvItems.Rows(_itemCount).Cells(Global.Support.ResourceReader.ReadInt32(219656)).Value, Global.Support.StringTable2.GetString(9062))
            End With
            ' The total adds the amount as formatted and shown, so it sums the printed values.
            _amountTotal += CDbl(txtAmount.Text)
        Else
            ' With money printing off, all three fields take txtBlank's text and the total is
            ' unchanged.
            With Support.ReportContext.ActiveDocument.InvoiceDetail
                txtPrice.Text = .txtBlank.Text
                txtVat.Text = .txtBlank.Text
                txtAmount.Text = .txtBlank.Text
            End With
        End If

        ' This must come after every cell read, since all of them index the grid by _itemCount.
        _itemCount += Global.Support.ResourceReader.ReadInt32(219660)

    End Sub

End Class
