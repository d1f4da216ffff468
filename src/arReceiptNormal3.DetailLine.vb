' Fills each detail row of the receipt report from the grid on frmInvoiceDetail, using _rowCount
' as the grid row index. Checkboxes and option buttons on that form choose what the text boxes
' show. Amounts are added to _runningTotal, and _rowCount then moves on to the next grid row.
#Region "Imports"
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

#End Region

Partial Public Class arReceiptNormal3
    Inherits ActiveReport

#Region "Variables"

#End Region

#Region "Events"

    Private Sub DetailFormat(sender As Object, e As EventArgs) Handles DetailBand.Format

        txtSN.Text = _detailCount & StringTable2.GetString(3425)

        With frmInvoiceDetail
            If .chkShowCode.Checked Then
                txtItem.Text = Trim(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(233664)).Value) & StringTable2.GetString(69588) & Trim(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(233668)).Value)
            Else
                txtItem.Text = Trim(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(233672)).Value)
            End If

            ' The description is appended only when its grid cell is non-blank and the description
            ' checkbox is ticked, so empty descriptions add no separator.
            If Trim(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(233676)).Value) <> "" Then
                If .chkShowDescription.Checked Then
                    txtItem.Text = txtItem.Text & StringTable2.GetString(130359) & Trim(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(233692)).Value)
                End If
            End If

            txtQuantity.Text = Format(Val(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(233696)).Value), StringTable2.GetString(9062))
            txtUnit.Text = Trim(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(233700)).Value)
        End With

        If frmInvoiceDetail.chkShowRates.Checked Then
            With frmInvoiceDetail
                txtRate.Text = Format(Val(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(233704)).Value), StringTable2.GetString(9062))
                If frmInvoiceDetail.optDiscountAmount.Checked Then
                    txtDiscount.Text = Format(Val(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(233708)).Value), StringTable2.GetString(9062))
                Else
                    ' In the non-amount discount mode the raw cell value is used without Val or
                    ' Format, then a suffix string is appended.
                    txtDiscount.Text = .dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(233712)).Value & StringTable2.GetString(10647)
                End If
                txtAmount.Text = Format(Val(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(233716)).Value), StringTable2.GetString(9062))
            End With
            ' The total is read back from the formatted text box, so it adds exactly the amount
            ' shown on the receipt.
            _runningTotal += CDbl(txtAmount.Text)
        Else
            With frmInvoiceDetail
                ' When rates are hidden, all three columns show the form's not-applicable label
                ' and the running total stays unchanged.
                txtRate.Text = .lblNotApplicable.Text
                txtDiscount.Text = .lblNotApplicable.Text
                txtAmount.Text = .lblNotApplicable.Text
            End With
        End If

        ' This must run last, because every read above uses _rowCount to pick the current grid
        ' row.
        _rowCount += ResourceReader.ReadInt32(233720)

    End Sub

#End Region

End Class
