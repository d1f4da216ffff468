' Fills the receipt footer each time the footer section is formatted, copying amounts, remarks,
' logo, tax number, payment details and footer note from the invoice form of
' ReportContext.ActiveDocument into the report's controls. One test on the report's own invoice
' number text chooses between blanking the amount fields and filling them from the form. Some
' totals are computed from text boxes set earlier in the same handler, so the order of the
' assignments matters. The payment details and footer note are set in both branches.
Imports Support

Partial Public Class arReceiptTaxA409
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Wired to the footer section's Format event, so it runs for each footer rendered, reads the
    ''' shared invoice form anew and overwrites every footer control it sets.
    ''' </summary>
    Private Sub PopulateReceiptLines(ByVal sender As Object, ByVal e As System.EventArgs) Handles _footerSection.Format
        Dim recCreditInfo, recInvoiceInfo As frmInvoiceDetail
        Dim paymentMode As Integer
        ' When the value SlotHolder106 returns for txtInvoiceNumber equals the resource value, the
        ' amount, remark and note fields are passed empty strings instead of form values.
        Dim blnCondition As Boolean = SlotHolder106.Call(TextConverter.Invoke(txtInvoiceNumber), "", ResourceReader.ReadInt32(273768) <> 0) = ResourceReader.ReadInt32(273772)
        Dim blnCheck As Boolean
        If blnCondition Then
            recCreditInfo = ReportContext.ActiveDocument.InvoiceForm
            ProtectedSelfHolder040.Invoke(txtTotalAmount, "")
            ProtectedSelfHolder040.Invoke(txtDiscountAmount, "")
            ProtectedSelfHolder040.Invoke(txtNetAmount, "")
            ProtectedSelfHolder040.Invoke(txtTotalAmount, "")
            ProtectedSelfHolder040.Invoke(txtDiscountAmount, "")
            ProtectedSelfHolder040.Invoke(txtTaxAmount, "")
            ProtectedSelfHolder040.Invoke(txtNetAmount, "")
            ProtectedSelfHolder040.Invoke(txtOtherTax, "")
            ProtectedSelfHolder040.Invoke(txtGrandTotal, "")
            ProtectedSelfHolder040.Invoke(txtAmountInWords, "")
            ProtectedSelfHolder040.Invoke(txtFooterNote, "")
            ProtectedSelfHolder040.Invoke(txtRemarks, "")
            recCreditInfo = InvoiceDetailFormHolder.Form
        Else
            recInvoiceInfo = ReportContext.ActiveDocument.InvoiceForm
            ' If chkShowAmounts holds, each amount is converted to a number and formatted with the
            ' same format string from StringTable2. Otherwise each amount field receives the
            ' form's txtHiddenAmount text unchanged, and the amount in words is left empty.
            blnCondition = BoolConverter.Invoke(recInvoiceInfo.chkShowAmounts)
            If blnCondition Then
                ProtectedSelfHolder040.Invoke(txtTotalAmount, SlotHolder026.Call(DoubleConverter.Call(Holder045.Invoke(recInvoiceInfo.txtTotalAmount)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Invoke(txtDiscountAmount, SlotHolder026.Call(DoubleConverter.Call(Holder045.Invoke(recInvoiceInfo.txtDiscount)), StringTable2.GetString(9062)))
                ' The discount caption puts the form's discount percent between two string-table
                ' pieces. It is set the same way whether amounts are shown or hidden.
                TextSetter.Invoke(lblDiscountCaption, InstanceHolder095.Call(StringTable2.GetString(295484), Holder045.Invoke(recInvoiceInfo.txtDiscountPercent), StringTable2.GetString(10647)))
                ProtectedSelfHolder040.Invoke(txtTaxAmount, SlotHolder026.Call(DoubleConverter.Call(Holder045.Invoke(recInvoiceInfo.txtTaxAmount)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Invoke(txtOtherTax, SlotHolder026.Call(DoubleConverter.Call(Holder045.Invoke(recInvoiceInfo.txtOtherTaxAmount)), StringTable2.GetString(9062)))
                ' Only the branch whose payment mode matches the resource value also subtracts the
                ' other tax from the net amount.
                blnCondition = ReceiptHolder.Invoke(recInvoiceInfo.cboPaymentMode) = ResourceReader.ReadInt32(273776)
                If blnCondition Then
                    ' The net amount reads the discount, tax and other tax back from the report's
                    ' text boxes set just above, so those lines must run first. With a total of
                    ' 100, a discount of 10, a tax of 5 and an other tax of 2, this gives 83. The
                    ' branch below gives 85.
                    ProtectedSelfHolder040.Invoke(txtNetAmount, SlotHolder026.Call(DoubleConverter.Call(Holder045.Invoke(recInvoiceInfo.txtTotalAmount)) - DoubleConverter.Call(TextConverter.Invoke(txtDiscountAmount)) - DoubleConverter.Call(TextConverter.Invoke(txtTaxAmount)) - DoubleConverter.Call(TextConverter.Invoke(txtOtherTax)), StringTable2.GetString(9062)))
                Else
                    ProtectedSelfHolder040.Invoke(txtNetAmount, SlotHolder026.Call(DoubleConverter.Call(Holder045.Invoke(recInvoiceInfo.txtTotalAmount)) - DoubleConverter.Call(TextConverter.Invoke(txtDiscountAmount)) - DoubleConverter.Call(TextConverter.Invoke(txtTaxAmount)), StringTable2.GetString(9062)))
                End If
                ProtectedSelfHolder040.Invoke(txtGrandTotal, SlotHolder026.Call(DoubleConverter.Call(Holder045.Invoke(recInvoiceInfo.txtGrandTotal)), StringTable2.GetString(9062)))
                ' The amount in words is derived from the text just written to txtGrandTotal
                ' rather than from the form, so it depends on the line above.
                ProtectedSelfHolder040.Invoke(txtAmountInWords, StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(DoubleConverter.Call(TextConverter.Invoke(txtGrandTotal)))))
            Else
                ProtectedSelfHolder040.Invoke(txtTotalAmount, Holder045.Invoke(recInvoiceInfo.txtHiddenAmount))
                ProtectedSelfHolder040.Invoke(txtDiscountAmount, Holder045.Invoke(recInvoiceInfo.txtHiddenAmount))
                TextSetter.Invoke(lblDiscountCaption, InstanceHolder095.Call(StringTable2.GetString(295484), Holder045.Invoke(recInvoiceInfo.txtDiscountPercent), StringTable2.GetString(10647)))
                ProtectedSelfHolder040.Invoke(txtTaxAmount, Holder045.Invoke(recInvoiceInfo.txtHiddenAmount))
                ProtectedSelfHolder040.Invoke(txtOtherTax, Holder045.Invoke(recInvoiceInfo.txtHiddenAmount))
                ProtectedSelfHolder040.Invoke(txtNetAmount, Holder045.Invoke(recInvoiceInfo.txtHiddenAmount))
                ProtectedSelfHolder040.Invoke(txtGrandTotal, Holder045.Invoke(recInvoiceInfo.txtHiddenAmount))
                ProtectedSelfHolder040.Invoke(txtAmountInWords, "")
            End If
            blnCondition = BoolConverter.Invoke(recInvoiceInfo.chkShowRemarks)
            If blnCondition Then
                ' The remarks come from the form's remark box after every occurrence of one
                ' string-table entry is replaced with an empty string.
                ProtectedSelfHolder040.Invoke(txtRemarks, DayHolder.Call("", TextReplacer.Invoke(SelfHolder042.Call(Holder045.Invoke(recInvoiceInfo._remarkTextBox)), StringTable2.GetString(232), "")))
            Else
                ProtectedSelfHolder040.Invoke(txtRemarks, "")
            End If
            ' The logo is shown only when the defaults request it and the check SlotHolder115
            ' makes on the value built from DatabaseModule.MessageText and the logo file name
            ' holds. In that case the result of SelfHolder013 on the same value is given to
            ' picLogo.
            blnCondition = RecordStore.Defaults.ShowLogo
            If blnCondition Then
                blnCheck = SlotHolder115.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Defaults.LogoFileName))
                If blnCheck Then
                    InstanceHolder113.Invoke(picLogo, SelfHolder013.Call(DayHolder.Call(DatabaseModule.MessageText, RecordStore.Defaults.LogoFileName)))
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(273780) <> 0)
                Else
                    Holder009.Invoke(picLogo, ResourceReader.ReadInt32(273784) <> 0)
                End If
            Else
                Holder009.Invoke(picLogo, ResourceReader.ReadInt32(273788) <> 0)
            End If
            ' The signature label's flag comes from a fixed resource value, independent of every
            ' setting above.
            Holder009.Invoke(lblSignature, ResourceReader.ReadInt32(273792) <> 0)
            blnCheck = RecordStore.Defaults.ShowTaxNumber
            If blnCheck Then
                ' The label is changed only when ShowTaxNumber is set and this comparison holds.
                ' Otherwise lblTaxNumber keeps whatever it already had.
                blnCondition = If(SlotHolder106.Call(SelfHolder042.Call(RecordStore.Defaults.TaxNumber), "", ResourceReader.ReadInt32(273796) <> 0) = ResourceReader.ReadInt32(273800), 1, 0) = ResourceReader.ReadInt32(273804)
                If blnCondition Then
                    TextSetter.Invoke(lblTaxNumber, InstanceHolder095.Call(StringTable2.GetString(303845), RecordStore.Defaults.TaxNumber, StringTable2.GetString(24774)))
                    Holder0452.Invoke(lblTaxNumber, SharedHolder015.Call(StringTable2.GetString(295511), ResourceReader.ReadSingle(273808)))
                End If
            End If
            recInvoiceInfo = InvoiceDetailFormHolder.Form
        End If
        ' The payment mode is read from the active document's form in both branches. It picks
        ' which string-table prefix goes before the payment reference.
        paymentMode = ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceForm.cboPaymentMode)
        blnCheck = paymentMode = ResourceReader.ReadInt32(273812)
        If blnCheck Then
            TextSetter.Invoke(lblPaymentDetails, InstanceHolder095.Call(StringTable2.GetString(323279), Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtPaymentReference), StringTable2.GetString(10647)))
        Else
            TextSetter.Invoke(lblPaymentDetails, InstanceHolder095.Call(StringTable2.GetString(295544), Holder045.Invoke(ReportContext.ActiveDocument.InvoiceForm.txtPaymentReference), StringTable2.GetString(10647)))
        End If
        ' The footer note is refreshed on every format from the default footer text, even when the
        ' amounts were blanked.
        ProtectedSelfHolder040.Invoke(txtFooterNote, DayHolder.Call("", SelfHolder042.Call(RecordStore.Defaults.FooterText)))
    End Sub

End Class
