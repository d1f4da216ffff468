' Fills each detail row from the current line record: the description is cut to 50 characters, and
' the amount, tax flag and total are printed normally, or every value column reads "See Attached"
' when the invoice form's out-of-page flag is set.
Partial Public Class arReceiptTaxA406
	Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Events"

	''' <summary>
	''' The line record the detail prints, read by field name; Nothing until the report is given one.
	''' </summary>
	Private rsData As Support.FieldRecord

	Private Sub HandleDetailFormat(sender As Object, e As EventArgs) Handles DetailBand.Format

		fldDescription.Text = Mid(rsData.Get_Fields("description"), 1, 50)
		If Not frmInvoiceDetail.InstancePtr.blnOutofPage Then
			fldAmt.Text = Format(rsData.Get_Fields_Double("Amount"), "0.00")
			If rsData.Get_Fields_Double("amount") < 0 Then
				fldDescription.Left = 2400 / 1440
				' Negative amounts print unsigned, with the minus sign as a separate field; for
				' -12.5, Amt shows "12.50" but Total keeps "-12.50".
				fldAmt.Text = Format(rsData.Get_Fields_Double("Amount") * -1, "0.00")
				fldMinus.Visible = True

			Else
				fldDescription.Left = 2200 / 1440
				fldMinus.Visible = False
			End If
			If rsData.Get_Fields_Double("tax") <> 0 Then
				fldTaxes.Text = "T"
			Else
				fldTaxes.Text = ""
			End If
			fldRevCode.Text = String.Empty
			fldRefer.Text = String.Empty
			fldServiceDate.Text = String.Empty
			fldTotal.Text = Format(rsData.Get_Fields_Double("Amount"), "0.00")
		Else
			fldAmt.Text = "See Attached"
			fldTaxes.Text = "See Attached"
			fldRevCode.Text = "See Attached"
			fldRefer.Text = "See Attached"
			fldServiceDate.Text = "See Attached"
			fldTotal.Text = "See Attached"
		End If

		' This runs in both branches, so the running total includes amounts shown only as "See
		' Attached".
		_runningTotal += rsData.Get_Fields_Double("Amount")

	End Sub

#End Region

End Class
