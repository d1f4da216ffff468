' Fills the receipt's page header each time it is formatted by copying values from the active
' document's invoice-detail form into the report's text boxes, labels and pictures. A test on the
' receipt-number text box picks between blanking every amount field and copying amounts from the
' form. When amounts are copied, the form's show-detail check box chooses between formatted
' per-field amounts and the raw paid amount in every field. The later steps run in every case:
' logo and stamp pictures, header, footer and date labels from product settings, company name and
' address, a payment-info line, and the flags of six extra labels chosen by print format. Values
' are read from the form at format time, so whatever the form holds at that moment is what gets
' printed.
#Region "   Imports  "

Imports Support

#End Region

Partial Public Class arReceiptTaxA4
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "   Events  "

    ''' <summary>
    ''' Runs on each Format of PageHeader1, so the assignments repeat for every page and reflect the
    ''' form's current state rather than a snapshot taken when the report was created.
    ''' </summary>
    Private Sub PopulateReceiptFields(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        ' The receipt number is read back from the report's own text box, not from the form, so it
        ' must already be set before this handler runs.
        If SlotHolder106.Evaluate(TextConverter.Invoke(Me.txtReceiptNumber), "", ResourceReader.ReadInt32(241124) <> 0) = ResourceReader.ReadInt32(241128) Then
            ' In this branch only the amount, note and address boxes are cleared. The client name,
            ' cheque fields, type labels and reference are left as they were.
            With ReportContext.ActiveDocument.InvoiceDetail
                ProtectedSelfHolder040.Invoke(Me.txtTotal, "")
                ProtectedSelfHolder040.Invoke(Me.txtAdvance, "")
                ProtectedSelfHolder040.Invoke(Me.txtBalance, "")
                ProtectedSelfHolder040.Invoke(Me.txtTotal, "")
                ProtectedSelfHolder040.Invoke(Me.txtAdvance, "")
                ProtectedSelfHolder040.Invoke(Me.txtWithholding, "")
                ProtectedSelfHolder040.Invoke(Me.txtBalance, "")
                ProtectedSelfHolder040.Invoke(Me.txtStamp, "")
                ProtectedSelfHolder040.Invoke(Me.txtAmount, "")
                ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, "")
                ProtectedSelfHolder040.Invoke(Me.txtCompanyAddress, "")
                ProtectedSelfHolder040.Invoke(Me.txtNote, "")
            End With
        Else
            With ReportContext.ActiveDocument.InvoiceDetail
                ' With the detail check box set, each amount is parsed to a Double and reformatted
                ' with one shared format string. With it cleared, the raw paid-amount text is
                ' copied unchanged.
                If BoolConverter.Invoke(._chkShowDetail) Then
                    ' Advance, withholding and stamp are written to the report before the balance
                    ' is computed, because the balance line parses them back out of the report's
                    ' text boxes.
                    ProtectedSelfHolder040.Invoke(Me.txtTotal, SlotHolder026.Evaluate(DoubleConverter.Evaluate(Holder045.Invoke(._grandTotalTextBox)), StringTable2.GetString(9062)))
                    ProtectedSelfHolder040.Invoke(Me.txtAdvance, SlotHolder026.Evaluate(DoubleConverter.Evaluate(Holder045.Invoke(.txtAdvancePaid)), StringTable2.GetString(9062)))
                    TextSetter.Invoke(Me.lblClientName, InstanceHolder095.Evaluate(StringTable2.GetString(295484), Holder045.Invoke(._customerNameTextBox), StringTable2.GetString(10647)))
                    ProtectedSelfHolder040.Invoke(Me.txtWithholding, SlotHolder026.Evaluate(DoubleConverter.Evaluate(Holder045.Invoke(.txtWithholdingAmount)), StringTable2.GetString(9062)))
                    ProtectedSelfHolder040.Invoke(Me.txtStamp, SlotHolder026.Evaluate(DoubleConverter.Evaluate(Holder045.Invoke(.txtStampDuty)), StringTable2.GetString(9062)))
                    ' The payment method decides whether stamp duty is also subtracted from the
                    ' balance.
                    If ReceiptHolder.Invoke(._payMethodComboBox) = ResourceReader.ReadInt32(241132) Then
                        ' Balance is grand total minus advance minus withholding minus stamp. For
                        ' example, 1000 − 200 − 50 − 10 gives 740, while the other branch, which
                        ' ignores stamp, gives 750.
                        ProtectedSelfHolder040.Invoke(Me.txtBalance, SlotHolder026.Evaluate(DoubleConverter.Evaluate(Holder045.Invoke(._grandTotalTextBox)) - DoubleConverter.Evaluate(TextConverter.Invoke(Me.txtAdvance)) - DoubleConverter.Evaluate(TextConverter.Invoke(Me.txtWithholding)) - DoubleConverter.Evaluate(TextConverter.Invoke(Me.txtStamp)), StringTable2.GetString(9062)))
                    Else
                        ProtectedSelfHolder040.Invoke(Me.txtBalance, SlotHolder026.Evaluate(DoubleConverter.Evaluate(Holder045.Invoke(._grandTotalTextBox)) - DoubleConverter.Evaluate(TextConverter.Invoke(Me.txtAdvance)) - DoubleConverter.Evaluate(TextConverter.Invoke(Me.txtWithholding)), StringTable2.GetString(9062)))
                    End If
                    ' This must come before the next line, because the amount in words is produced
                    ' by parsing this text box back into a number.
                    ProtectedSelfHolder040.Invoke(Me.txtAmount, SlotHolder026.Evaluate(DoubleConverter.Evaluate(Holder045.Invoke(.txtAmount)), StringTable2.GetString(9062)))
                    ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(DoubleConverter.Evaluate(TextConverter.Invoke(Me.txtAmount)))))
                    ' The remark is printed only when the print-remark box is checked. Otherwise
                    ' the note is explicitly cleared, so text from an earlier page or run cannot
                    ' carry over.
                    If BoolConverter.Invoke(._printRemarkCheckBox) Then
                        ' A fixed substring is removed from the remark text before it is passed
                        ' through the same DayHolder call used elsewhere with an empty first
                        ' argument.
                        ProtectedSelfHolder040.Invoke(Me.txtNote, DayHolder.Evaluate("", TextReplacer.Invoke(SelfHolder042.Evaluate(Holder045.Invoke(._remarkTextBox)), StringTable2.GetString(232), "")))
                    Else
                        ProtectedSelfHolder040.Invoke(Me.txtNote, "")
                    End If
                    ' Each invoice type from 0 to 4 sets its own stored flag for the four type
                    ' labels. Any other value falls through and leaves the labels and cheque
                    ' fields untouched.
                    Select Case ReceiptHolder.Invoke(.cmbInvoiceType)
                        Case 0
                            SlotHolder053.Invoke(Me.lblType1, ResourceReader.ReadInt32(241136) <> 0)
                            SlotHolder053.Invoke(Me.lblType2, ResourceReader.ReadInt32(241140) <> 0)
                            SlotHolder053.Invoke(Me.lblType3, ResourceReader.ReadInt32(241144) <> 0)
                            SlotHolder053.Invoke(Me.lblType4, ResourceReader.ReadInt32(241148) <> 0)
                        Case 1
                            SlotHolder053.Invoke(Me.lblType1, ResourceReader.ReadInt32(241152) <> 0)
                            SlotHolder053.Invoke(Me.lblType2, ResourceReader.ReadInt32(241156) <> 0)
                            SlotHolder053.Invoke(Me.lblType3, ResourceReader.ReadInt32(241160) <> 0)
                            SlotHolder053.Invoke(Me.lblType4, ResourceReader.ReadInt32(241164) <> 0)
                        Case 2
                            SlotHolder053.Invoke(Me.lblType1, ResourceReader.ReadInt32(241168) <> 0)
                            SlotHolder053.Invoke(Me.lblType2, ResourceReader.ReadInt32(241172) <> 0)
                            SlotHolder053.Invoke(Me.lblType3, ResourceReader.ReadInt32(241176) <> 0)
                            SlotHolder053.Invoke(Me.lblType4, ResourceReader.ReadInt32(241180) <> 0)
                            ' Only types 2, 3 and 4 copy the cheque date and number and set flags
                            ' on their labels. For types 0 and 1, these controls keep whatever
                            ' they held before.
                            ProtectedSelfHolder040.Invoke(Me.txtChequeDate, LateBoundTextReader.Invoke(.dtpChequeDate))
                            ProtectedSelfHolder040.Invoke(Me.txtChequeNumber, Holder045.Invoke(.txtChequeNumber))
                            Holder009.Invoke(Me.lblChequeDate, ResourceReader.ReadInt32(241184) <> 0)
                            Holder009.Invoke(Me.lblChequeNumber, ResourceReader.ReadInt32(241188) <> 0)
                        Case 3
                            SlotHolder053.Invoke(Me.lblType1, ResourceReader.ReadInt32(241192) <> 0)
                            SlotHolder053.Invoke(Me.lblType2, ResourceReader.ReadInt32(241196) <> 0)
                            SlotHolder053.Invoke(Me.lblType3, ResourceReader.ReadInt32(241200) <> 0)
                            SlotHolder053.Invoke(Me.lblType4, ResourceReader.ReadInt32(241204) <> 0)
                            ProtectedSelfHolder040.Invoke(Me.txtChequeDate, LateBoundTextReader.Invoke(.dtpChequeDate))
                            ProtectedSelfHolder040.Invoke(Me.txtChequeNumber, Holder045.Invoke(.txtChequeNumber))
                            Holder009.Invoke(Me.lblChequeDate, ResourceReader.ReadInt32(241208) <> 0)
                            Holder009.Invoke(Me.lblChequeNumber, ResourceReader.ReadInt32(241212) <> 0)
                        Case 4
                            SlotHolder053.Invoke(Me.lblType1, ResourceReader.ReadInt32(241216) <> 0)
                            SlotHolder053.Invoke(Me.lblType2, ResourceReader.ReadInt32(241220) <> 0)
                            SlotHolder053.Invoke(Me.lblType3, ResourceReader.ReadInt32(241224) <> 0)
                            SlotHolder053.Invoke(Me.lblType4, ResourceReader.ReadInt32(241228) <> 0)
                            ProtectedSelfHolder040.Invoke(Me.txtChequeDate, LateBoundTextReader.Invoke(.dtpChequeDate))
                            ProtectedSelfHolder040.Invoke(Me.txtChequeNumber, Holder045.Invoke(.txtChequeNumber))
                            Holder009.Invoke(Me.lblChequeDate, ResourceReader.ReadInt32(241232) <> 0)
                            Holder009.Invoke(Me.lblChequeNumber, ResourceReader.ReadInt32(241236) <> 0)
                    End Select
                    ' The reference document is copied only in the detail branch.
                    ProtectedSelfHolder040.Invoke(Me.txtReference, Holder045.Invoke(._referenceDocTextBox))
                Else
                    ' Without detail, total, advance, withholding, stamp, balance and amount all
                    ' show the same paid-amount text with no numeric parsing, and the amount in
                    ' words is left empty.
                    ProtectedSelfHolder040.Invoke(Me.txtTotal, Holder045.Invoke(.txtAmountPaid))
                    ProtectedSelfHolder040.Invoke(Me.txtAdvance, Holder045.Invoke(.txtAmountPaid))
                    TextSetter.Invoke(Me.lblClientName, InstanceHolder095.Evaluate(StringTable2.GetString(295484), Holder045.Invoke(._customerNameTextBox), StringTable2.GetString(10647)))
                    ProtectedSelfHolder040.Invoke(Me.txtWithholding, Holder045.Invoke(.txtAmountPaid))
                    ProtectedSelfHolder040.Invoke(Me.txtStamp, Holder045.Invoke(.txtAmountPaid))
                    ProtectedSelfHolder040.Invoke(Me.txtBalance, Holder045.Invoke(.txtAmountPaid))
                    ProtectedSelfHolder040.Invoke(Me.txtAmount, Holder045.Invoke(.txtAmountPaid))
                    ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, "")
                End If
            End With
        End If

        ' The remaining steps run after either branch above, including the one that blanked the
        ' amounts.
        With ReportContext.ActiveDocument.InvoiceDetail
            If RecordStore.Product.ShowLogo Then
                ' The picture path is built from DatabaseModule.MessageText plus the configured
                ' logo file. It is built again on the next line rather than stored, so both calls
                ' must stay consistent.
                If SlotHolder115.Evaluate(DayHolder.Evaluate(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile)) Then
                    InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Evaluate(DayHolder.Evaluate(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile)))
                    ' The picture's flag is set one way only when the product setting is on and
                    ' the path check passes. Both failure paths use separate stored flags.
                    Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(241240) <> 0)
                Else
                    Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(241244) <> 0)
                End If
            Else
                Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(241248) <> 0)
            End If
            If RecordStore.Product.ShowStamp Then
                ' The stamp follows the same pattern as the logo but takes its file name from the
                ' product settings instead of the defaults.
                If SlotHolder115.Evaluate(DayHolder.Evaluate(DatabaseModule.MessageText, RecordStore.Product.StampFile)) Then
                    InstanceHolder113.Invoke(Me.picStamp, SelfHolder013.Evaluate(DayHolder.Evaluate(DatabaseModule.MessageText, RecordStore.Product.StampFile)))
                    Holder009.Invoke(Me.picStamp, ResourceReader.ReadInt32(241252) <> 0)
                Else
                    Holder009.Invoke(Me.picStamp, ResourceReader.ReadInt32(241256) <> 0)
                End If
            Else
                Holder009.Invoke(Me.picStamp, ResourceReader.ReadInt32(241260) <> 0)
            End If
            If RecordStore.Product.ShowHeader Then
                ' Header text is applied only when its comparison result, mapped to 1 or 0,
                ' matches a stored value. If the test fails, lblHeader is left unchanged.
                If If(SlotHolder106.Evaluate(SelfHolder042.Evaluate(RecordStore.Product.HeaderText1), "", ResourceReader.ReadInt32(241264) <> 0) = ResourceReader.ReadInt32(241268), 1, 0) = ResourceReader.ReadInt32(241272) Then
                    TextSetter.Invoke(Me.lblHeader, InstanceHolder095.Evaluate(StringTable2.GetString(303845), RecordStore.Product.HeaderText1, StringTable2.GetString(24774)))
                    ' Header, footer and both date labels get their second property from the same
                    ' string paired with a different stored Single each.
                    Holder0452.Invoke(Me.lblHeader, SharedHolder015.Evaluate(StringTable2.GetString(295511), ResourceReader.ReadSingle(241276)))
                End If
            End If
            If RecordStore.Product.ShowFooter Then
                TextSetter.Invoke(Me.lblFooter, InstanceHolder095.Evaluate(StringTable2.GetString(303845), RecordStore.Product.FooterText, StringTable2.GetString(24774)))
                Holder0452.Invoke(Me.lblFooter, SharedHolder015.Evaluate(StringTable2.GetString(295511), ResourceReader.ReadSingle(241280)))
            End If
            ' The header date needs both the product's ShowDate setting and the form's date check
            ' box. The body date below needs only the check box.
            If RecordStore.Product.ShowDate Then
                If BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail._dateInvoiceCheckBox) Then
                    ' The picker's value is formatted with a fixed format string, so a change to
                    ' that string affects the header and body dates alike.
                    TextSetter.Invoke(Me.lblHeaderDate, SlotHolder026.Evaluate(InstanceHolder115.Invoke(ReportContext.ActiveDocument.InvoiceDetail._dateInvoicePicker), StringTable2.GetString(22572)))
                    Holder0452.Invoke(Me.lblHeaderDate, SharedHolder015.Evaluate(StringTable2.GetString(295511), ResourceReader.ReadSingle(241284)))
                End If
            End If
            If BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail._dateInvoiceCheckBox) Then
                TextSetter.Invoke(Me.lblDate, SlotHolder026.Evaluate(InstanceHolder115.Invoke(ReportContext.ActiveDocument.InvoiceDetail._dateInvoicePicker), StringTable2.GetString(22572)))
                Holder0452.Invoke(Me.lblDate, SharedHolder015.Evaluate(StringTable2.GetString(295511), ResourceReader.ReadSingle(241288)))
            End If
        End With

        TextSetter.Invoke(Me.lblCompanyName, DayHolder.Evaluate("", RecordStore.Product.CompanyName))
        ' The payment mode is read again here, independent of the earlier branches. As a result,
        ' the payment-info line is filled even when the amounts were blanked.
        Dim paymentMode As Integer = ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail._payMethodComboBox)
        If paymentMode = ResourceReader.ReadInt32(241292) Then
            ' The two branches differ only in the prefix string placed before the cheque-details
            ' text.
            TextSetter.Invoke(Me.lblPaymentInfo, InstanceHolder095.Evaluate(StringTable2.GetString(323279), Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtCheckDetails), StringTable2.GetString(10647)))
        Else
            TextSetter.Invoke(Me.lblPaymentInfo, InstanceHolder095.Evaluate(StringTable2.GetString(295544), Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtCheckDetails), StringTable2.GetString(10647)))
        End If
        ' The company address is set after the blanking branch, so it is always refilled, even
        ' though that branch cleared it.
        ProtectedSelfHolder040.Invoke(Me.txtCompanyAddress, DayHolder.Evaluate("", SelfHolder042.Evaluate(RecordStore.Product.Address)))

        ' The print-format index is shifted by a stored offset. Shifted values 0, 1 and 2 share
        ' one set of six flags, and every other value, including negatives, gets the second set.
        Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail._printFormatComboBox) - ResourceReader.ReadInt32(241296)
            Case 0, 1, 2
                Holder009.Invoke(Me.lblExtra1, ResourceReader.ReadInt32(241300) <> 0)
                Holder009.Invoke(Me.lblExtra2, ResourceReader.ReadInt32(241304) <> 0)
                Holder009.Invoke(Me.lblExtra3, ResourceReader.ReadInt32(241308) <> 0)
                Holder009.Invoke(Me.lblExtra4, ResourceReader.ReadInt32(241312) <> 0)
                Holder009.Invoke(Me.lblExtra5, ResourceReader.ReadInt32(241316) <> 0)
                Holder009.Invoke(Me.lblExtra6, ResourceReader.ReadInt32(241320) <> 0)
            Case Else
                Holder009.Invoke(Me.lblExtra1, ResourceReader.ReadInt32(241324) <> 0)
                Holder009.Invoke(Me.lblExtra2, ResourceReader.ReadInt32(241328) <> 0)
                Holder009.Invoke(Me.lblExtra3, ResourceReader.ReadInt32(241332) <> 0)
                Holder009.Invoke(Me.lblExtra4, ResourceReader.ReadInt32(241336) <> 0)
                Holder009.Invoke(Me.lblExtra5, ResourceReader.ReadInt32(241340) <> 0)
                Holder009.Invoke(Me.lblExtra6, ResourceReader.ReadInt32(241344) <> 0)
        End Select
    End Sub
#End Region
End Class
