' Fills the receipt's page header each time the section is formatted, copying totals, labels,
' logos and header lines from the current document form and RecordStore.Defaults into report
' controls. A test on the customer text picks one of two paths: pass empty strings to the amount
' fields, or read them from ReportContext.ActiveDocument.CurrentForm. Footer, receipt number and
' notes are then set on either path. Several fields read back text written just before, so the
' order of assignments matters, and x and y are reused as scratch flags.
Imports Support

Partial Public Class arReceiptA405
	Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' Runs whenever PageHeaderSection is formatted, reading current values from the form and the
	''' defaults each time.
	''' </summary>
	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeaderSection.Format
		Dim blankForm, detailForm As frmInvoiceDetail
		Dim paymentType As Integer
		' SlotHolder106 gets the customer text, an empty string and a stored flag. When its result
		' equals a stored integer, the first branch runs and no figures are taken from the form.
		Dim x As Boolean = SlotHolder106.Invoke(TextConverter.Invoke(txtCustomer), "", ResourceReader.ReadInt32(201156) <> 0) = ResourceReader.ReadInt32(201160)
		Dim y As Boolean
		If x Then
			blankForm = ReportContext.ActiveDocument.CurrentForm
			' Each amount, words, notes and reference field is passed an empty string on this
			' path.
			ProtectedSelfHolder040.Invoke(txtAmount, "")
			ProtectedSelfHolder040.Invoke(txtDiscount, "")
			ProtectedSelfHolder040.Invoke(txtNetAmount, "")
			ProtectedSelfHolder040.Invoke(txtAmount, "")
			ProtectedSelfHolder040.Invoke(txtDiscount, "")
			ProtectedSelfHolder040.Invoke(txtDeposit, "")
			ProtectedSelfHolder040.Invoke(txtNetAmount, "")
			ProtectedSelfHolder040.Invoke(txtWithholding, "")
			ProtectedSelfHolder040.Invoke(txtTotal, "")
			ProtectedSelfHolder040.Invoke(txtTotalInWords, "")
			ProtectedSelfHolder040.Invoke(txtNotes, "")
			ProtectedSelfHolder040.Invoke(txtReference, "")
			blankForm = InvoiceDetailFormHolder.Form
		Else
			' Only this branch reads figures from the form, through detailForm.
			detailForm = ReportContext.ActiveDocument.CurrentForm
			x = BoolConverter.Invoke(detailForm.chkShowAmounts)
			If x Then
				' Each amount is read as text with Holder045, converted by DoubleConverter and
				' handed to SlotHolder026 with the same StringTable2 format string.
				ProtectedSelfHolder040.Invoke(txtAmount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Invoke(detailForm._grandTotalTextBox)), StringTable2.GetString(9062)))
				ProtectedSelfHolder040.Invoke(txtDiscount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Invoke(detailForm.txtDiscountAmount)), StringTable2.GetString(9062)))
				TextSetter.Invoke(lblVatRate, InstanceHolder095.Invoke(StringTable2.GetString(295484), Holder045.Invoke(detailForm.txtVatRate), StringTable2.GetString(10647)))
				ProtectedSelfHolder040.Invoke(txtDeposit, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Invoke(detailForm.txtDeposit)), StringTable2.GetString(9062)))
				ProtectedSelfHolder040.Invoke(txtWithholding, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Invoke(detailForm.txtWithholdingAmount)), StringTable2.GetString(9062)))
				' Withholding is subtracted from the net amount only when the payment type equals
				' this stored integer.
				x = ReceiptHolder.Invoke(detailForm.cboPaymentType) = ResourceReader.ReadInt32(201164)
				If x Then
					' Reads discount, deposit and withholding back from the report fields set
					' above, so those assignments must come first. For example, grand total 1000,
					' discount 50, deposit 200 and withholding 30 give 720 here and 750 in the
					' other branch.
					ProtectedSelfHolder040.Invoke(txtNetAmount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Invoke(detailForm._grandTotalTextBox)) - DoubleConverter.Invoke(TextConverter.Invoke(txtDiscount)) - DoubleConverter.Invoke(TextConverter.Invoke(txtDeposit)) - DoubleConverter.Invoke(TextConverter.Invoke(txtWithholding)), StringTable2.GetString(9062)))
				Else
					ProtectedSelfHolder040.Invoke(txtNetAmount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Invoke(detailForm._grandTotalTextBox)) - DoubleConverter.Invoke(TextConverter.Invoke(txtDiscount)) - DoubleConverter.Invoke(TextConverter.Invoke(txtDeposit)), StringTable2.GetString(9062)))
				End If
				ProtectedSelfHolder040.Invoke(txtTotal, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Invoke(detailForm.txtTotal)), StringTable2.GetString(9062)))
				' Built from the text just written to txtTotal, so txtTotal must be set before
				' this line.
				ProtectedSelfHolder040.Invoke(txtTotalInWords, StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(DoubleConverter.Invoke(TextConverter.Invoke(txtTotal)))))
				x = BoolConverter.Invoke(detailForm.chkReference)
				If x Then
					' TextReplacer replaces StringTable2 string 232 with an empty string in the
					' reference text before it is stored.
					ProtectedSelfHolder040.Invoke(txtReference, DayHolder.Invoke("", TextReplacer.Invoke(SelfHolder042.Invoke(Holder045.Invoke(detailForm._referenceDocTextBox)), StringTable2.GetString(232), "")))
				Else
					ProtectedSelfHolder040.Invoke(txtReference, "")
				End If
			Else
				' With amounts hidden, every amount field gets the same txtBlankAmount text. The
				' VAT label is still filled as in the shown case.
				ProtectedSelfHolder040.Invoke(txtAmount, Holder045.Invoke(detailForm.txtBlankAmount))
				ProtectedSelfHolder040.Invoke(txtDiscount, Holder045.Invoke(detailForm.txtBlankAmount))
				TextSetter.Invoke(lblVatRate, InstanceHolder095.Invoke(StringTable2.GetString(295484), Holder045.Invoke(detailForm.txtVatRate), StringTable2.GetString(10647)))
				ProtectedSelfHolder040.Invoke(txtDeposit, Holder045.Invoke(detailForm.txtBlankAmount))
				ProtectedSelfHolder040.Invoke(txtWithholding, Holder045.Invoke(detailForm.txtBlankAmount))
				ProtectedSelfHolder040.Invoke(txtNetAmount, Holder045.Invoke(detailForm.txtBlankAmount))
				ProtectedSelfHolder040.Invoke(txtTotal, Holder045.Invoke(detailForm.txtBlankAmount))
				ProtectedSelfHolder040.Invoke(txtTotalInWords, "")
			End If
			x = RecordStore.Defaults.ShowLogo
			If x Then
				' The path joins DatabaseModule.MessageText and LogoFile through DayHolder. The
				' picture is loaded only when SlotHolder115 returns true for it, and each outcome
				' passes its own stored flag to Holder009.
				y = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile))
				If y Then
					InstanceHolder113.Invoke(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile)))
					Holder009.Invoke(picLogo, ResourceReader.ReadInt32(201168) <> 0)
				Else
					Holder009.Invoke(picLogo, ResourceReader.ReadInt32(201172) <> 0)
				End If
			Else
				Holder009.Invoke(picLogo, ResourceReader.ReadInt32(201176) <> 0)
			End If
			y = RecordStore.Defaults.ShowSecondLogo
			If y Then
				' Same steps as the first logo, using SecondLogoFile and picSecondLogo.
				x = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.SecondLogoFile))
				If x Then
					InstanceHolder113.Invoke(picSecondLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.SecondLogoFile)))
					Holder009.Invoke(picSecondLogo, ResourceReader.ReadInt32(201180) <> 0)
				Else
					Holder009.Invoke(picSecondLogo, ResourceReader.ReadInt32(201184) <> 0)
				End If
			Else
				Holder009.Invoke(picSecondLogo, ResourceReader.ReadInt32(201188) <> 0)
			End If
			y = RecordStore.Defaults.ShowHeaderLine1
			If y Then
				x = If(SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Defaults.HeaderLine1), "", ResourceReader.ReadInt32(201192) <> 0) = ResourceReader.ReadInt32(201196), 1, 0) = ResourceReader.ReadInt32(201200)
				If x Then
					TextSetter.Invoke(lblHeaderLine1, InstanceHolder095.Invoke(StringTable2.GetString(303845), RecordStore.Defaults.HeaderLine1, StringTable2.GetString(24774)))
					Holder0452.Invoke(lblHeaderLine1, SharedHolder015.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(201204)))
				End If
			End If
			y = RecordStore.Defaults.ShowHeaderLine2
			If y Then
				TextSetter.Invoke(lblHeaderLine2, InstanceHolder095.Invoke(StringTable2.GetString(303845), RecordStore.Defaults.HeaderLine2, StringTable2.GetString(24774)))
				Holder0452.Invoke(lblHeaderLine2, SharedHolder015.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(201208)))
			End If
			y = RecordStore.Defaults.ShowBalance
			If y Then
				' The balance needs both the defaults' ShowBalance and the form's chkShowBalance.
				' It is read from CurrentForm directly rather than through detailForm.
				x = BoolConverter.Invoke(ReportContext.ActiveDocument.CurrentForm.chkShowBalance)
				If x Then
					TextSetter.Invoke(lblBalance, SlotHolder026.Invoke(InstanceHolder115.Invoke(ReportContext.ActiveDocument.CurrentForm.txtBalance), StringTable2.GetString(22572)))
					Holder0452.Invoke(lblBalance, SharedHolder015.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(201212)))
				End If
			End If
			detailForm = InvoiceDetailFormHolder.Form
		End If
		' From here the code runs on both paths.
		TextSetter.Invoke(lblFooter, DayHolder.Invoke("", RecordStore.Defaults.FooterText))
		paymentType = ReceiptHolder.Invoke(ReportContext.ActiveDocument.CurrentForm.cboPaymentType)
		' The receipt-number label uses one of two prefix strings, chosen by whether the payment
		' type equals this stored integer. The same number text follows either prefix.
		y = paymentType = ResourceReader.ReadInt32(201216)
		If y Then
			TextSetter.Invoke(lblReceiptNumber, InstanceHolder095.Invoke(StringTable2.GetString(323279), Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtReceiptNumber), StringTable2.GetString(10647)))
		Else
			TextSetter.Invoke(lblReceiptNumber, InstanceHolder095.Invoke(StringTable2.GetString(295544), Holder045.Invoke(ReportContext.ActiveDocument.CurrentForm.txtReceiptNumber), StringTable2.GetString(10647)))
		End If
		' Runs on both paths, so it replaces the empty string given to txtNotes in the first
		' branch.
		ProtectedSelfHolder040.Invoke(txtNotes, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Defaults.NotesText)))
	End Sub

End Class
