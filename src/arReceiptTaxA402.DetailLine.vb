' Fills each detail row of the receipt report from the matching row of the invoice detail form's
' grid, using _rowCount as the row index and advancing it at the end of every Format event.
' Checkboxes on that form decide whether names are joined, notes appended and amounts shown. When
' amounts are shown, each row's total is added to _runningTotal.
Imports Support

Partial Public Class arReceiptTaxA402
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Reports Events "
    ''' <summary>
    ''' Runs once per detail section. _rowCount must index an existing grid row, or the Rows lookup
    ''' throws.
    ''' </summary>
    Private Sub FormatDetail(ByVal sender As Object, ByVal e As EventArgs) Handles Detail1.Format

        txtNumber_Text.Text = Format(_currentPage, StringTable2.GetString(3425))

        With My.Forms.frmInvoiceDetail

            If .chkJoinNames.Checked Then
                depositor_Text.Text = Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(247940)).Value)) & StringTable2.GetString(69588) & Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(247944)).Value))
            Else
                depositor_Text.Text = Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(247948)).Value))
            End If

            If Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(247952)).Value)) <> "" Then

                If .chkAppendNotes.Checked Then
                    depositor_Text.Text = depositor_Text.Text & StringTable2.GetString(130359) & Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(247968)).Value))
                End If

            End If

            txtDeductionAmount_Text.Text = Format(CDbl(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(247972)).Value), StringTable2.GetString(9062))

            txtRelationClaimant_Text.Text = Trim(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(247976)).Value))

        End With

        If My.Forms.frmInvoiceDetail.chkShowAmounts.Checked Then

            With My.Forms.frmInvoiceDetail

                txtTaxableAmount_Text.Text = Format(CDbl(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(247980)).Value), StringTable2.GetString(9062))

                If My.Forms.frmInvoiceDetail.optStoredTax.Checked Then
                    txtTaxAmount_Text.Text = Format(CDbl(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(247984)).Value), StringTable2.GetString(9062))
                Else
                    ' Computed tax multiplies two cells, divides by a stored constant, then
                    ' multiplies by Val of a fourth cell. Val yields 0 for non-numeric text such
                    ' as "abc", so the tax is then 0.
                    txtTaxAmount_Text.Text = Format(CDbl(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(247988)).Value) * CDbl(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(247992)).Value) / ResourceReader.ReadDouble(247996) * Val(CStr(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(248004)).Value)), StringTable2.GetString(9062))
                End If

                ' The tax is read back from its formatted text, so the total adds the tax as
                ' rounded for display.
                txtTotalAmount_Text.Text = Format(CDbl(.dgvItems.Rows(_rowCount).Cells(ResourceReader.ReadInt32(248008)).Value) + CDbl(txtTaxAmount_Text.Text), StringTable2.GetString(9062))

            End With

            ' The running total also takes the displayed, formatted total.
            _runningTotal += CDbl(txtTotalAmount_Text.Text)

        Else

            With My.Forms.frmInvoiceDetail
                ' Hidden amounts show the form's blank label, and _runningTotal is left unchanged.
                txtTaxableAmount_Text.Text = .lblBlank.Text
                txtTaxAmount_Text.Text = .lblBlank.Text
                txtTotalAmount_Text.Text = .lblBlank.Text
            End With

        End If

        ' Must stay last, since every cell read above uses the current _rowCount.
        _rowCount += ResourceReader.ReadInt32(248012)

    End Sub

#End Region

End Class 'endclassarReceiptTaxA402
