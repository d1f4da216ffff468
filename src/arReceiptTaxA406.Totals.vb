' Fills the header and footer of a receipt report each time PageFooter1 formats, using values from
' the current document form (ReportContext.ActiveDocument.Current) and the settings on
' RecordStore.Product. If the invoice number text passes a test, the amount, remark and footer
' fields are blanked. Otherwise the amounts come either from the form's own amount fields or from
' its TxtEmpty placeholder, depending on its Detailed box. The remark, note, extra and paid labels
' follow form checkboxes and product flags. The header, title, footer and nature labels are set
' afterwards in both cases.
Imports Support

Partial Public Class arReceiptTaxA406
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub FormatReceiptDetail(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles PageFooter1.Format
        Dim clearedForm, detailForm As frmInvoiceDetail
        Dim typeIndex As Integer
        ' SlotHolder106's result for the invoice number text is compared with a value read through
        ' ResourceReader. On a match every amount and text field below is emptied instead of
        ' filled.
        Dim condition As Boolean = SlotHolder106.Execute(TextConverter.Invoke(TxtInvoiceNumber), "", ResourceReader.ReadInt32(263988) <> 0) = ResourceReader.ReadInt32(263992)
        Dim flag As Boolean
        If condition Then
            clearedForm = ReportContext.ActiveDocument.Current
            ' Each field is given an empty string, so no value from an earlier format pass stays
            ' on the page.
            ProtectedSelfHolder040.Invoke(TxtGrossAmount, "")
            ProtectedSelfHolder040.Invoke(TxtDiscount, "")
            ProtectedSelfHolder040.Invoke(TxtNetAmount, "")
            ProtectedSelfHolder040.Invoke(TxtGrossAmount, "")
            ProtectedSelfHolder040.Invoke(TxtDiscount, "")
            ProtectedSelfHolder040.Invoke(TxtTax1, "")
            ProtectedSelfHolder040.Invoke(TxtNetAmount, "")
            ProtectedSelfHolder040.Invoke(TxtTax2, "")
            ProtectedSelfHolder040.Invoke(TxtTotal, "")
            ProtectedSelfHolder040.Invoke(TxtAmountInWords, "")
            ProtectedSelfHolder040.Invoke(TxtFooter, "")
            ProtectedSelfHolder040.Invoke(TxtRemark, "")
            clearedForm = InvoiceDetailFormHolder.Form
        Else
            detailForm = ReportContext.ActiveDocument.Current
            ' The Detailed box chooses between formatted real amounts and the form's TxtEmpty
            ' placeholder text.
            condition = BoolConverter.Invoke(detailForm.ChkDetailed)
            If condition Then
                ' Each amount is read from the form, turned into a Double by DoubleConverter and
                ' formatted by SlotHolder026 with the same string-table format, so all the amount
                ' fields look alike.
                ProtectedSelfHolder040.Invoke(TxtGrossAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(detailForm.TxtGrossAmount)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Invoke(TxtDiscount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(detailForm.TxtDiscountAmount)), StringTable2.GetString(9062)))
                TextSetter.Invoke(LblDescription, InstanceHolder095.Execute(StringTable2.GetString(295484), Holder045.Invoke(detailForm.TxtDescription), StringTable2.GetString(10647)))
                ProtectedSelfHolder040.Invoke(TxtTax1, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(detailForm.TxtTax1)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Invoke(TxtTax2, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(detailForm.TxtTax2Amount)), StringTable2.GetString(9062)))
                ' The CboType index decides whether Tax2 is also taken off the net amount.
                condition = ReceiptHolder.Invoke(detailForm.CboType) = ResourceReader.ReadInt32(263996)
                If condition Then
                    ' Net is the form's gross minus this report's own discount and tax fields, so
                    ' the assignments above must run first, and the shared format must stay
                    ' readable by DoubleConverter. Example: gross 1000, discount 100, Tax1 50,
                    ' Tax2 20 gives 830 here and 850 in the other branch.
                    ProtectedSelfHolder040.Invoke(TxtNetAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(detailForm.TxtGrossAmount)) - DoubleConverter.Execute(TextConverter.Invoke(TxtDiscount)) - DoubleConverter.Execute(TextConverter.Invoke(TxtTax1)) - DoubleConverter.Execute(TextConverter.Invoke(TxtTax2)), StringTable2.GetString(9062)))
                Else
                    ProtectedSelfHolder040.Invoke(TxtNetAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(detailForm.TxtGrossAmount)) - DoubleConverter.Execute(TextConverter.Invoke(TxtDiscount)) - DoubleConverter.Execute(TextConverter.Invoke(TxtTax1)), StringTable2.GetString(9062)))
                End If
                ProtectedSelfHolder040.Invoke(TxtTotal, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(detailForm.TxtTotal)), StringTable2.GetString(9062)))
                ' The words are built from the already formatted TxtTotal text rather than the
                ' form's raw value, so they follow that format's rounding.
                ProtectedSelfHolder040.Invoke(TxtAmountInWords, StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(DoubleConverter.Execute(TextConverter.Invoke(TxtTotal)))))
            Else
                ' Without Detailed, every amount field shows the form's TxtEmpty text, and the
                ' description label is still filled.
                ProtectedSelfHolder040.Invoke(TxtGrossAmount, Holder045.Invoke(detailForm.TxtEmpty))
                ProtectedSelfHolder040.Invoke(TxtDiscount, Holder045.Invoke(detailForm.TxtEmpty))
                TextSetter.Invoke(LblDescription, InstanceHolder095.Execute(StringTable2.GetString(295484), Holder045.Invoke(detailForm.TxtDescription), StringTable2.GetString(10647)))
                ProtectedSelfHolder040.Invoke(TxtTax1, Holder045.Invoke(detailForm.TxtEmpty))
                ProtectedSelfHolder040.Invoke(TxtTax2, Holder045.Invoke(detailForm.TxtEmpty))
                ProtectedSelfHolder040.Invoke(TxtNetAmount, Holder045.Invoke(detailForm.TxtEmpty))
                ProtectedSelfHolder040.Invoke(TxtTotal, Holder045.Invoke(detailForm.TxtEmpty))
                ProtectedSelfHolder040.Invoke(TxtAmountInWords, "")
            End If
            condition = BoolConverter.Invoke(detailForm.ChkRemark)
            If condition Then
                ' The remark text goes through SelfHolder042, then TextReplacer with an empty
                ' replacement for one string-table entry, then DayHolder with an empty first
                ' argument.
                ProtectedSelfHolder040.Invoke(TxtRemark, DayHolder.Execute("", TextReplacer.Invoke(SelfHolder042.Execute(Holder045.Invoke(detailForm._remarkTextBox)), StringTable2.GetString(232), "")))
            Else
                ProtectedSelfHolder040.Invoke(TxtRemark, "")
            End If
            condition = RecordStore.Product.ShowNote1
            If condition Then
                ' The note text is looked up by Note1Key in DatabaseModule.MessageText. It is
                ' written only when SlotHolder115 accepts it.
                flag = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.Note1Key))
                If flag Then
                    InstanceHolder113.Invoke(TxtNote1, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.Note1Key)))
                    ' Holder009 receives a flag on each of the three paths, so TxtNote1 gets a
                    ' value on every pass.
                    Holder009.Invoke(TxtNote1, ResourceReader.ReadInt32(264000) <> 0)
                Else
                    Holder009.Invoke(TxtNote1, ResourceReader.ReadInt32(264004) <> 0)
                End If
            Else
                Holder009.Invoke(TxtNote1, ResourceReader.ReadInt32(264008) <> 0)
            End If
            flag = RecordStore.Product.ShowNote2
            If flag Then
                ' Note2 follows the Note1 steps, with its own key and resource values.
                condition = SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.Note2Key))
                If condition Then
                    InstanceHolder113.Invoke(TxtNote2, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.Note2Key)))
                    Holder009.Invoke(TxtNote2, ResourceReader.ReadInt32(264012) <> 0)
                Else
                    Holder009.Invoke(TxtNote2, ResourceReader.ReadInt32(264016) <> 0)
                End If
            Else
                Holder009.Invoke(TxtNote2, ResourceReader.ReadInt32(264020) <> 0)
            End If
            flag = RecordStore.Product.ShowExtra1
            If flag Then
                ' The SlotHolder106 comparison is turned into 1 or 0 and then compared again with
                ' a resource value. That result decides whether the Extra1 label is filled.
                condition = If(SlotHolder106.Execute(SelfHolder042.Execute(RecordStore.Product.Extra1Text), "", ResourceReader.ReadInt32(264024) <> 0) = ResourceReader.ReadInt32(264028), 1, 0) = ResourceReader.ReadInt32(264032)
                If condition Then
                    ' The Extra1 text is framed between two string-table entries. When any check
                    ' fails, the label is left as it was.
                    TextSetter.Invoke(LblExtra1, InstanceHolder095.Execute(StringTable2.GetString(303845), RecordStore.Product.Extra1Text, StringTable2.GetString(24774)))
                    Holder0452.Invoke(LblExtra1, SharedHolder015.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(264036)))
                End If
            End If
            flag = RecordStore.Product.ShowExtra2
            If flag Then
                ' Unlike Extra1, Extra2 is filled whenever its product flag is set, with no test
                ' on its text.
                TextSetter.Invoke(LblExtra2, InstanceHolder095.Execute(StringTable2.GetString(303845), RecordStore.Product.Extra2Text, StringTable2.GetString(24774)))
                Holder0452.Invoke(LblExtra2, SharedHolder015.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(264040)))
            End If
            flag = RecordStore.Product.ShowPaid
            If flag Then
                ' The paid state is read from the current document again, not from detailForm.
                condition = BoolConverter.Invoke(ReportContext.ActiveDocument.Current.ChkPaid)
                If condition Then
                    ' The paid amount goes through InstanceHolder115 and is formatted with a
                    ' different string-table format from the other amounts.
                    TextSetter.Invoke(LblPaid, SlotHolder026.Execute(InstanceHolder115.Invoke(ReportContext.ActiveDocument.Current.TxtPaidAmount), StringTable2.GetString(22572)))
                    Holder0452.Invoke(LblPaid, SharedHolder015.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(264044)))
                End If
            End If
            detailForm = InvoiceDetailFormHolder.Form
        End If
        ' From here on the code runs for both branches, so the header, title, footer and nature
        ' are set even when the amounts were blanked.
        TextSetter.Invoke(LblHeader, DayHolder.Execute("", RecordStore.Product.HeaderText))
        typeIndex = ReceiptHolder.Invoke(ReportContext.ActiveDocument.Current.CboType)
        ' The type index, compared with a resource value, picks which string-table prefix the
        ' title uses. Both prefixes frame the form's TxtNature text.
        flag = typeIndex = ResourceReader.ReadInt32(264048)
        If flag Then
            TextSetter.Invoke(LblTitle, InstanceHolder095.Execute(StringTable2.GetString(323279), Holder045.Invoke(ReportContext.ActiveDocument.Current.TxtNature), StringTable2.GetString(10647)))
        Else
            TextSetter.Invoke(LblTitle, InstanceHolder095.Execute(StringTable2.GetString(295544), Holder045.Invoke(ReportContext.ActiveDocument.Current.TxtNature), StringTable2.GetString(10647)))
        End If
        ' The footer text from the product settings goes through SelfHolder042 and DayHolder. This
        ' overwrites the blank written to TxtFooter in the first branch.
        ProtectedSelfHolder040.Invoke(TxtFooter, DayHolder.Execute("", SelfHolder042.Execute(RecordStore.Product.FooterText)))
        TextSetter.Invoke(LblNature, InstanceHolder095.Execute(StringTable2.GetString(326240), Holder045.Invoke(ReportContext.ActiveDocument.Current.TxtNature), StringTable2.GetString(10647)))
    End Sub

End Class
