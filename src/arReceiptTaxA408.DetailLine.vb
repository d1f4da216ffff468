' Fills each detail row of the receipt from the invoice form's item grid. The row is picked by
' _lineCount, which advances at the end of every Format event, so rows print in grid order. Every
' column index, format pattern and text piece comes from ResourceReader or StringTable2. Each row
' also adds its amount to _runningTotal.
Imports Support

Partial Public Class arReceiptTaxA408
	Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Variables"

#End Region


#Region "Event"


	''' <summary>
	''' Add code logic each time a detail row is printed on the report.
	''' </summary>
	''' <remarks>The data is populated as you go down the pages.</remarks>
	''' <param name="sender">The source of the event.</param>
	''' <param name="e">Event arguments with specific action.</param>
	Private Sub FormatDetailSection(sender As Object, e As EventArgs) Handles DetailSection.Format

		Me.txtLineNo.Text = CStr(_pageNumber) & StringTable2.GetString(3425)

		With frmInvoiceDetail
			If .chkShowItemCode.Checked Then
				Me.txtDescription.Text = Trim(CStr(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270156)).Value)) & StringTable2.GetString(69588) & Trim(CStr(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270160)).Value))
			Else
				Me.txtDescription.Text = Trim(CStr(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270164)).Value))
			End If

			Me.txtQuantity.Text = Format(CDbl(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270168)).Value), StringTable2.GetString(9062))

			Me.txtUnit.Text = Trim(CStr(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270172)).Value))

			' The remark is appended only when this cell is non-blank and remarks are switched on,
			' and the appended text comes from a different cell.
			If Trim(CStr(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270176)).Value)) <> "" Then
				If .chkShowRemarks.Checked Then
					Me.txtDescription.Text = Me.txtDescription.Text & StringTable2.GetString(130359) & Trim(CStr(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270192)).Value))
				End If
			End If
		End With

		If frmInvoiceDetail.chkShowPrices.Checked Then
			With frmInvoiceDetail
				Me.txtPrice.Text = Format(CDbl(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270196)).Value), StringTable2.GetString(9062))

				If frmInvoiceDetail.rdoTaxFromGrid.Checked Then
					Me.txtTax.Text = Format(CDbl(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270200)).Value), StringTable2.GetString(9062))
				Else
					' Tax is computed as the product of two cells, divided by a resource value,
					' then multiplied by a third cell.
					Me.txtTax.Text = Format(CDbl(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270204)).Value) * CDbl(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270208)).Value) / ResourceReader.ReadDouble(270212) * CDec(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270220)).Value), StringTable2.GetString(9062))
				End If

				' The tax is parsed back from its formatted text, so any rounding from the format
				' carries into the amount.
				Me.txtAmount.Text = Format(CDbl(.dgvItems.Rows(_lineCount).Cells(ResourceReader.ReadInt32(270224)).Value) + CDbl(Me.txtTax.Text), StringTable2.GetString(9062))
			End With

			' The total adds the formatted amount, and only when prices are shown.
			_runningTotal += CDbl(Me.txtAmount.Text)
		Else
			With frmInvoiceDetail
				' When prices are hidden, all three money fields show the form's hidden
				' placeholder text.
				Me.txtPrice.Text = .txtHiddenValue.Text
				Me.txtTax.Text = .txtHiddenValue.Text
				Me.txtAmount.Text = .txtHiddenValue.Text
			End With
		End If

		' This must run last so every read above uses the same grid row.
		_lineCount += ResourceReader.ReadInt32(270228)
	End Sub

#End Region

End Class
