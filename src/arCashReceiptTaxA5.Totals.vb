' Fills the cash receipt report's text boxes, captions and images from the open cash detail form
' when the report starts. A blank customer clears the amount and note fields, while any other
' customer copies and formats the amounts, works out the balance and amount in words, and sets the
' logo, stamp and date from the product settings. After either branch, a shared tail sets the
' payer, receipt note and cheque date, then switches caption visibility and bank or cheque details
' by payment type index.
Imports Support

Partial Public Class arCashReceiptTaxA5
	Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Events"

	''' <summary>
	''' Runs once on ReportStart, before any section is printed, so every value set here is fixed
	''' for the whole report run.
	''' </summary>
	Private Sub HandleReportStart2(sender As Object, args As EventArgs) Handles Me.ReportStart
		Dim detailForm, cashForm, paymentForm As frmCashDetail
		' The customer text is compared with an empty string under a case option read from the
		' resource table, and the result is tested against another stored value, so f picks the
		' blank-customer branch.
		Dim f As Boolean = SlotHolder106.Execute(TextConverter.Invoke(txtCustomer), "", ResourceReader.ReadInt32(157172) <> 0) = ResourceReader.ReadInt32(157176)
		Dim g As Boolean
		' Blank customer: only the amount and note text boxes are emptied, and the captions,
		' images and date keep their designer settings until the tail below.
		If f Then
			detailForm = ReportContext.ActiveDocument.CashDetail
			ProtectedSelfHolder040.Invoke(txtNetAmount, "")
			ProtectedSelfHolder040.Invoke(txtDiscountAmount, "")
			ProtectedSelfHolder040.Invoke(txtBalance, "")
			ProtectedSelfHolder040.Invoke(txtNetAmount, "")
			ProtectedSelfHolder040.Invoke(txtDiscountAmount, "")
			ProtectedSelfHolder040.Invoke(txtTaxAmount, "")
			ProtectedSelfHolder040.Invoke(txtBalance, "")
			ProtectedSelfHolder040.Invoke(txtOtherTaxAmount, "")
			ProtectedSelfHolder040.Invoke(txtTotal, "")
			ProtectedSelfHolder040.Invoke(txtAmountInWords, "")
			ProtectedSelfHolder040.Invoke(txtNotes, "")
			ProtectedSelfHolder040.Invoke(txtRemarks, "")
			detailForm = CashDetailFormHolder.Form
		Else
			' Each amount is taken from the form's text box, parsed to Double and reformatted with
			' one shared format string, so every amount on the receipt is shown alike.
			cashForm = ReportContext.ActiveDocument.CashDetail
			ProtectedSelfHolder040.Invoke(txtNetAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(cashForm.txtNetAmount)), StringTable2.GetString(9062)))
			ProtectedSelfHolder040.Invoke(txtDiscountAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(cashForm.txtDiscount)), StringTable2.GetString(9062)))
			' The currency caption is built from a prefix and a suffix string with the form's
			' currency text between them.
			TextSetter.Invoke(lblCurrency, InstanceHolder095.Execute(StringTable2.GetString(295484), Holder045.Invoke(cashForm.txtCurrency), StringTable2.GetString(10647)))
			ProtectedSelfHolder040.Invoke(txtTaxAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(cashForm.txtTaxAmount)), StringTable2.GetString(9062)))
			ProtectedSelfHolder040.Invoke(txtOtherTaxAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(cashForm.txtOtherTax)), StringTable2.GetString(9062)))
			' DiscountMode decides whether the other tax is also taken from the balance.
			f = RecordStore.Product.DiscountMode = ResourceReader.ReadInt32(157180)
			If f Then
				' Discount and taxes are read back from the report boxes just filled, so those
				' boxes must be set first, while net comes straight from the form. For example,
				' net 100, discount 10, tax 5 and other tax 2 give 83 here, and 85 in the other
				' branch.
				ProtectedSelfHolder040.Invoke(txtBalance, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(cashForm.txtNetAmount)) - DoubleConverter.Execute(TextConverter.Invoke(txtDiscountAmount)) - DoubleConverter.Execute(TextConverter.Invoke(txtTaxAmount)) - DoubleConverter.Execute(TextConverter.Invoke(txtOtherTaxAmount)), StringTable2.GetString(9062)))
			Else
				ProtectedSelfHolder040.Invoke(txtBalance, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(cashForm.txtNetAmount)) - DoubleConverter.Execute(TextConverter.Invoke(txtDiscountAmount)) - DoubleConverter.Execute(TextConverter.Invoke(txtTaxAmount)), StringTable2.GetString(9062)))
			End If
			ProtectedSelfHolder040.Invoke(txtTotal, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(cashForm.txtTotal)), StringTable2.GetString(9062)))
			' The words are made from txtTotal's formatted text after it has been set, so this
			' line must stay after the total.
			ProtectedSelfHolder040.Invoke(txtAmountInWords, StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(DoubleConverter.Execute(TextConverter.Invoke(txtTotal)))))
			' Remarks are printed only when the form's remarks box is checked, with one table
			' string taken out of the text first.
			f = BoolConverter.Invoke(cashForm.chkRemarks)
			If f Then
				ProtectedSelfHolder040.Invoke(txtRemarks, DayHolder.Execute("", SelfHolder042.Invoke(TextReplacer.Invoke(Holder045.Invoke(cashForm.txtRemarks), StringTable2.GetString(232), ""))))
			Else
				ProtectedSelfHolder040.Invoke(txtRemarks, "")
			End If
			ProtectedSelfHolder040.Invoke(txtNotes, "")
			' Tax caption visibility set here is overwritten by the payment type switch below for
			' indexes 0 to 4, and stays in force for any other index.
			SlotHolder053.Invoke(lblTaxCaption1, ResourceReader.ReadInt32(157184) <> 0)
			SlotHolder053.Invoke(lblTaxCaption2, ResourceReader.ReadInt32(157188) <> 0)
			SlotHolder053.Invoke(lblTaxCaption3, ResourceReader.ReadInt32(157192) <> 0)
			SlotHolder053.Invoke(lblTaxCaption4, ResourceReader.ReadInt32(157196) <> 0)
			' The reference is emptied here and is filled again below only for payment types above
			' a stored threshold.
			ProtectedSelfHolder040.Invoke(txtReference, "")
			f = BoolConverter.Invoke(cashForm.chkRemarks)
			If f Then
				ProtectedSelfHolder040.Invoke(txtRemarks, DayHolder.Execute("", SelfHolder042.Invoke(TextReplacer.Invoke(Holder045.Invoke(cashForm.txtRemarks), StringTable2.GetString(232), ""))))
			Else
				ProtectedSelfHolder040.Invoke(txtRemarks, "")
			End If
			' The logo path joins a base folder string with the product's logo file name, and the
			' check result on that path decides whether the image is loaded and which stored
			' visibility flag applies.
			f = RecordStore.Product.ShowLogo
			If f Then
				g = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.LogoFile))
				If g Then
					InstanceHolder113.Invoke(picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
					Holder009.Invoke(picLogo, ResourceReader.ReadInt32(157200) <> 0)
				Else
					Holder009.Invoke(picLogo, ResourceReader.ReadInt32(157204) <> 0)
				End If
			Else
				Holder009.Invoke(picLogo, ResourceReader.ReadInt32(157208) <> 0)
			End If
			' The stamp uses the same path check, load and visibility steps as the logo, with its
			' own flags.
			g = RecordStore.Product.ShowStamp
			If g Then
				f = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.StampFile))
				If f Then
					InstanceHolder113.Invoke(picStamp, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.StampFile)))
					Holder009.Invoke(picStamp, ResourceReader.ReadInt32(157212) <> 0)
				Else
					Holder009.Invoke(picStamp, ResourceReader.ReadInt32(157216) <> 0)
				End If
			Else
				Holder009.Invoke(picStamp, ResourceReader.ReadInt32(157220) <> 0)
			End If
			' When the date is shown, it is formatted from the form's entry date picker and its
			' font is built from a table name and a stored size.
			g = RecordStore.Product.ShowDate
			If g Then
				TextSetter.Invoke(lblDate, SlotHolder026.Execute(InstanceHolder115.Invoke(ReportContext.ActiveDocument.CashDetail.dtpEntryDate), StringTable2.GetString(22572)))
				Holder0452.Invoke(lblDate, SharedHolder015.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(157224)))
			End If
			cashForm = CashDetailFormHolder.Form
		End If
		' Both branches reach this tail, so the payer caption and the receipt note are always set,
		' and the note replaces the empty text set above.
		TextSetter.Invoke(lblPaidBy, InstanceHolder095.Execute(StringTable2.GetString(295544), Holder045.Invoke(ReportContext.ActiveDocument.CashDetail.txtPaidBy), StringTable2.GetString(10647)))
		ProtectedSelfHolder040.Invoke(txtNotes, DayHolder.Execute("", SelfHolder042.Execute(RecordStore.Product.ReceiptNote)))
		' The cheque date text is set only for payment type indexes above a stored threshold, but
		' the font on the next line is applied in every case.
		g = ReceiptHolder.Invoke(ReportContext.ActiveDocument.CashDetail.cboPaymentType) > ResourceReader.ReadInt32(157228)
		If g Then TextSetter.Invoke(lblChequeDate, SlotHolder026.Execute(InstanceHolder115.Invoke(ReportContext.ActiveDocument.CashDetail.dtpEntryDate), StringTable2.GetString(22572)))
		Holder0452.Invoke(lblChequeDate, SharedHolder015.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(157232)))
		paymentForm = ReportContext.ActiveDocument.CashDetail
		' Each index from 0 to 4 sets all four tax captions from its own stored flags, and indexes
		' outside this range match no case, so the caption, bank and cheque fields keep their
		' earlier state.
		Select Case ReceiptHolder.Invoke(paymentForm.cboPaymentType)
			Case 0
				SlotHolder053.Invoke(lblTaxCaption1, ResourceReader.ReadInt32(157236) <> 0)
				SlotHolder053.Invoke(lblTaxCaption2, ResourceReader.ReadInt32(157240) <> 0)
				SlotHolder053.Invoke(lblTaxCaption3, ResourceReader.ReadInt32(157244) <> 0)
				SlotHolder053.Invoke(lblTaxCaption4, ResourceReader.ReadInt32(157248) <> 0)
			Case 1
				SlotHolder053.Invoke(lblTaxCaption1, ResourceReader.ReadInt32(157252) <> 0)
				SlotHolder053.Invoke(lblTaxCaption2, ResourceReader.ReadInt32(157256) <> 0)
				SlotHolder053.Invoke(lblTaxCaption3, ResourceReader.ReadInt32(157260) <> 0)
				SlotHolder053.Invoke(lblTaxCaption4, ResourceReader.ReadInt32(157264) <> 0)
			' Indexes 2, 3 and 4 also copy the bank name through a late-bound read of the bank
			' combo, copy the cheque number, and set the bank and cheque caption visibility.
			Case 2
				SlotHolder053.Invoke(lblTaxCaption1, ResourceReader.ReadInt32(157268) <> 0)
				SlotHolder053.Invoke(lblTaxCaption2, ResourceReader.ReadInt32(157272) <> 0)
				SlotHolder053.Invoke(lblTaxCaption3, ResourceReader.ReadInt32(157276) <> 0)
				SlotHolder053.Invoke(lblTaxCaption4, ResourceReader.ReadInt32(157280) <> 0)
				ProtectedSelfHolder040.Invoke(txtBank, LateBoundTextReader.Invoke(paymentForm.cboBank))
				ProtectedSelfHolder040.Invoke(txtChequeNumber, Holder045.Invoke(paymentForm.txtChequeNumber))
				Holder009.Invoke(lblBankCaption, ResourceReader.ReadInt32(157284) <> 0)
				Holder009.Invoke(lblChequeCaption, ResourceReader.ReadInt32(157288) <> 0)
			Case 3
				SlotHolder053.Invoke(lblTaxCaption1, ResourceReader.ReadInt32(157292) <> 0)
				SlotHolder053.Invoke(lblTaxCaption2, ResourceReader.ReadInt32(157296) <> 0)
				SlotHolder053.Invoke(lblTaxCaption3, ResourceReader.ReadInt32(157300) <> 0)
				SlotHolder053.Invoke(lblTaxCaption4, ResourceReader.ReadInt32(157304) <> 0)
				ProtectedSelfHolder040.Invoke(txtBank, LateBoundTextReader.Invoke(paymentForm.cboBank))
				ProtectedSelfHolder040.Invoke(txtChequeNumber, Holder045.Invoke(paymentForm.txtChequeNumber))
				Holder009.Invoke(lblBankCaption, ResourceReader.ReadInt32(157308) <> 0)
				Holder009.Invoke(lblChequeCaption, ResourceReader.ReadInt32(157312) <> 0)
			Case 4
				SlotHolder053.Invoke(lblTaxCaption1, ResourceReader.ReadInt32(157316) <> 0)
				SlotHolder053.Invoke(lblTaxCaption2, ResourceReader.ReadInt32(157320) <> 0)
				SlotHolder053.Invoke(lblTaxCaption3, ResourceReader.ReadInt32(157324) <> 0)
				SlotHolder053.Invoke(lblTaxCaption4, ResourceReader.ReadInt32(157328) <> 0)
				ProtectedSelfHolder040.Invoke(txtBank, LateBoundTextReader.Invoke(paymentForm.cboBank))
				ProtectedSelfHolder040.Invoke(txtChequeNumber, Holder045.Invoke(paymentForm.txtChequeNumber))
				Holder009.Invoke(lblBankCaption, ResourceReader.ReadInt32(157332) <> 0)
				Holder009.Invoke(lblChequeCaption, ResourceReader.ReadInt32(157336) <> 0)
		End Select
		' The reference is copied from the form only when the payment type index is above this
		' second stored threshold.
		g = ReceiptHolder.Invoke(ReportContext.ActiveDocument.CashDetail.cboPaymentType) > ResourceReader.ReadInt32(157340)
		If g Then ProtectedSelfHolder040.Invoke(txtReference, Holder045.Invoke(paymentForm.txtReference))
		paymentForm = CashDetailFormHolder.Form
	End Sub
#End Region

End Class
