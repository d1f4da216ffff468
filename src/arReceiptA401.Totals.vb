Imports Support

Partial Public Class arReceiptA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs whenever PageFooter1 is formatted and copies totals, payment details, images and notes
    ''' from ReportContext.ActiveDocument.InvoiceDetail into the footer. The test on txtDocumentId
    ''' chooses between passing empty strings to the amount fields and filling them from the screen.
    ''' It compares the SlotHolder106 result with an integer read through ResourceReader, so the
    ''' outcome rests on that stored value and not on a literal in this code.
    ''' </summary>
    Private Sub FillReceiptData(sender As System.Object, e As System.EventArgs) Handles PageFooter1.Format
        ' When this check on the document id holds, only the amount fields are blanked.
        ' Company name, document number, notes and footer text below are still filled for
        ' every receipt.
        If SlotHolder106.Execute(TextConverter.Invoke(Me.txtDocumentId), "", ResourceReader.ReadInt32(185632) <> 0) = ResourceReader.ReadInt32(185636) Then
            ' On this path lblCustomer, picLogo, picStamp, the four payment checkboxes,
            ' txtRemarks, txtBank and txtReference are not touched, so they keep whatever they
            ' held before this footer was formatted.
            With ReportContext.ActiveDocument.InvoiceDetail
                Call ProtectedSelfHolder040.Invoke(Me.txtTotal, "")
                Call ProtectedSelfHolder040.Invoke(Me.txtAdvance, "")
                Call ProtectedSelfHolder040.Invoke(Me.txtBalance, "")
                Call ProtectedSelfHolder040.Invoke(Me.txtTotal, "")
                Call ProtectedSelfHolder040.Invoke(Me.txtAdvance, "")
                Call ProtectedSelfHolder040.Invoke(Me.txtPaid, "")
                Call ProtectedSelfHolder040.Invoke(Me.txtBalance, "")
                Call ProtectedSelfHolder040.Invoke(Me.txtTaxWithheld, "")
                Call ProtectedSelfHolder040.Invoke(Me.txtNetAmount, "")
                Call ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, "")
                Call ProtectedSelfHolder040.Invoke(Me.txtNotes, "")
                Call ProtectedSelfHolder040.Invoke(Me.txtPaymentTerms, "")
            End With
        Else
            ' Every value in this branch is read from the InvoiceDetail screen while the footer is
            ' being formatted, so the footer shows the screen's state at that moment rather than
            ' when the report started.
            With ReportContext.ActiveDocument.InvoiceDetail
                ' With amounts hidden, each figure shows the screen's txtEmptyValue instead,
                ' and the amount in words is left empty.
                If BoolConverter.Invoke(.chkShowAmounts) Then
                    ' Each amount takes the same route: Holder045 reads the screen text,
                    ' DoubleConverter turns it into a number, and SlotHolder026 takes that number
                    ' with table entry 9062. ProtectedSelfHolder040 then places the result in the
                    ' report field. The total comes from the screen's own txtTotal, not from any
                    ' sum built up by the detail rows.
                    Call ProtectedSelfHolder040.Invoke(Me.txtTotal, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(.txtTotal)), StringTable2.GetString(9062)))
                    Call ProtectedSelfHolder040.Invoke(Me.txtAdvance, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(.txtAdvance)), StringTable2.GetString(9062)))
                    ' lblCustomer is built the same way in the hidden-amounts branch, so it is
                    ' filled whatever chkShowAmounts says. The screen's customer text sits between
                    ' table entries 295484 and 10647.
                    Call TextSetter.Invoke(Me.lblCustomer, InstanceHolder095.Execute(StringTable2.GetString(295484), Holder045.Invoke(.txtCustomer), StringTable2.GetString(10647)))
                    Call ProtectedSelfHolder040.Invoke(Me.txtPaid, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(.txtPaid)), StringTable2.GetString(9062)))
                    Call ProtectedSelfHolder040.Invoke(Me.txtTaxWithheld, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(.txtTaxWithheld)), StringTable2.GetString(9062)))
                    ' cboDocumentType decides whether tax withheld is subtracted. The advance,
                    ' paid and tax figures are read back from this report's own fields, so those
                    ' fields must already be set above, and SlotHolder026's output must parse back
                    ' through DoubleConverter. For example, a screen total of 1000 with advance
                    ' 200, paid 300 and tax 50 gives 450 when the type matches and 500 otherwise.
                    If ReceiptHolder.Invoke(.cboDocumentType) = ResourceReader.ReadInt32(185640) Then
                        Call ProtectedSelfHolder040.Invoke(Me.txtBalance, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(.txtTotal)) - DoubleConverter.Execute(TextConverter.Invoke(Me.txtAdvance)) - DoubleConverter.Execute(TextConverter.Invoke(Me.txtPaid)) - DoubleConverter.Execute(TextConverter.Invoke(Me.txtTaxWithheld)), StringTable2.GetString(9062)))
                    Else
                        Call ProtectedSelfHolder040.Invoke(Me.txtBalance, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(.txtTotal)) - DoubleConverter.Execute(TextConverter.Invoke(Me.txtAdvance)) - DoubleConverter.Execute(TextConverter.Invoke(Me.txtPaid)), StringTable2.GetString(9062)))
                    End If
                    ' txtNetAmount is copied from the screen and is not derived from the computed
                    ' balance, so the two printed figures need not agree.
                    Call ProtectedSelfHolder040.Invoke(Me.txtNetAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(.txtNetAmount)), StringTable2.GetString(9062)))
                    ' The amount in words reads txtNetAmount back from the report, so the previous
                    ' line must run first. The number passes through AmountToTextConverter and
                    ' then StringDateHelpers.ConvertCharacterSet before it is placed.
                    Call ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(DoubleConverter.Execute(TextConverter.Invoke(Me.txtNetAmount)))))
                    If BoolConverter.Invoke(.chkShowPaymentTerms) Then
                        ' Payment terms print only when the screen's box is ticked; otherwise
                        ' the field is blanked.
                        Call ProtectedSelfHolder040.Invoke(Me.txtPaymentTerms, DayHolder.Execute("", TextReplacer.Invoke(SelfHolder042.Execute(Holder045.Invoke(.txtPaymentTerms)), StringTable2.GetString(232), "")))
                    Else
                        Call ProtectedSelfHolder040.Invoke(Me.txtPaymentTerms, "")
                    End If

                    ' Modes 2–4 also fill bank and reference and set the visibility of their
                    ' labels. Modes 0 and 1 leave those fields as they were. Any other value
                    ' changes none of the four boxes.
                    Select Case ReceiptHolder.Invoke(.cboPaymentMode)
                        ' For modes 0 and 1 only the four payment checkboxes are set through
                        ' SlotHolder053, each from its own stored flag. Which boxes end up ticked
                        ' for each mode is therefore decided by the resource data, not by this
                        ' code.
                        Case 0
                            Call SlotHolder053.Invoke(Me.chkCash, ResourceReader.ReadInt32(185644) <> 0)
                            Call SlotHolder053.Invoke(Me.chkCheck, ResourceReader.ReadInt32(185648) <> 0)
                            Call SlotHolder053.Invoke(Me.chkCard, ResourceReader.ReadInt32(185652) <> 0)
                            Call SlotHolder053.Invoke(Me.chkTransfer, ResourceReader.ReadInt32(185656) <> 0)
                        Case 1
                            Call SlotHolder053.Invoke(Me.chkCash, ResourceReader.ReadInt32(185660) <> 0)
                            Call SlotHolder053.Invoke(Me.chkCheck, ResourceReader.ReadInt32(185664) <> 0)
                            Call SlotHolder053.Invoke(Me.chkCard, ResourceReader.ReadInt32(185668) <> 0)
                            Call SlotHolder053.Invoke(Me.chkTransfer, ResourceReader.ReadInt32(185672) <> 0)
                        Case 2
                            Call SlotHolder053.Invoke(Me.chkCash, ResourceReader.ReadInt32(185676) <> 0)
                            Call SlotHolder053.Invoke(Me.chkCheck, ResourceReader.ReadInt32(185680) <> 0)
                            Call SlotHolder053.Invoke(Me.chkCard, ResourceReader.ReadInt32(185684) <> 0)
                            Call SlotHolder053.Invoke(Me.chkTransfer, ResourceReader.ReadInt32(185688) <> 0)
                            ' Modes 2, 3 and 4 repeat the same bank and reference copy. The bank
                            ' text is read from cboBank through LateBoundTextReader, while the
                            ' reference uses Holder045 like the other text boxes. The visibility
                            ' of lblBank and lblReference comes from per-mode flags, so each mode
                            ' can show them differently.
                            Call ProtectedSelfHolder040.Invoke(Me.txtBank, LateBoundTextReader.Invoke(.cboBank))
                            Call ProtectedSelfHolder040.Invoke(Me.txtReference, Holder045.Invoke(.txtReference))
                            Call Holder009.Invoke(Me.lblBank, ResourceReader.ReadInt32(185692) <> 0)
                            Call Holder009.Invoke(Me.lblReference, ResourceReader.ReadInt32(185696) <> 0)
                        Case 3
                            Call SlotHolder053.Invoke(Me.chkCash, ResourceReader.ReadInt32(185700) <> 0)
                            Call SlotHolder053.Invoke(Me.chkCheck, ResourceReader.ReadInt32(185704) <> 0)
                            Call SlotHolder053.Invoke(Me.chkCard, ResourceReader.ReadInt32(185708) <> 0)
                            Call SlotHolder053.Invoke(Me.chkTransfer, ResourceReader.ReadInt32(185712) <> 0)
                            Call ProtectedSelfHolder040.Invoke(Me.txtBank, LateBoundTextReader.Invoke(.cboBank))
                            Call ProtectedSelfHolder040.Invoke(Me.txtReference, Holder045.Invoke(.txtReference))
                            Call Holder009.Invoke(Me.lblBank, ResourceReader.ReadInt32(185716) <> 0)
                            Call Holder009.Invoke(Me.lblReference, ResourceReader.ReadInt32(185720) <> 0)
                        Case 4
                            Call SlotHolder053.Invoke(Me.chkCash, ResourceReader.ReadInt32(185724) <> 0)
                            Call SlotHolder053.Invoke(Me.chkCheck, ResourceReader.ReadInt32(185728) <> 0)
                            Call SlotHolder053.Invoke(Me.chkCard, ResourceReader.ReadInt32(185732) <> 0)
                            Call SlotHolder053.Invoke(Me.chkTransfer, ResourceReader.ReadInt32(185736) <> 0)
                            Call ProtectedSelfHolder040.Invoke(Me.txtBank, LateBoundTextReader.Invoke(.cboBank))
                            Call ProtectedSelfHolder040.Invoke(Me.txtReference, Holder045.Invoke(.txtReference))
                            Call Holder009.Invoke(Me.lblBank, ResourceReader.ReadInt32(185740) <> 0)
                            Call Holder009.Invoke(Me.lblReference, ResourceReader.ReadInt32(185744) <> 0)
                    End Select
                    ' Remarks are filled only when amounts are shown; the hidden-amounts
                    ' branch leaves the field as it was.
                    Call ProtectedSelfHolder040.Invoke(Me.txtRemarks, Holder045.Invoke(.txtRemarks))
                Else
                    ' The screen's txtEmptyValue is copied as it stands, without the
                    ' DoubleConverter and SlotHolder026 step, so it need not be numeric.
                    ' txtBalance gets this same value instead of being calculated.
                    Call ProtectedSelfHolder040.Invoke(Me.txtTotal, Holder045.Invoke(.txtEmptyValue))
                    Call ProtectedSelfHolder040.Invoke(Me.txtAdvance, Holder045.Invoke(.txtEmptyValue))
                    Call TextSetter.Invoke(Me.lblCustomer, InstanceHolder095.Execute(StringTable2.GetString(295484), Holder045.Invoke(.txtCustomer), StringTable2.GetString(10647)))
                    Call ProtectedSelfHolder040.Invoke(Me.txtPaid, Holder045.Invoke(.txtEmptyValue))
                    Call ProtectedSelfHolder040.Invoke(Me.txtTaxWithheld, Holder045.Invoke(.txtEmptyValue))
                    Call ProtectedSelfHolder040.Invoke(Me.txtBalance, Holder045.Invoke(.txtEmptyValue))
                    Call ProtectedSelfHolder040.Invoke(Me.txtNetAmount, Holder045.Invoke(.txtEmptyValue))
                    Call ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, "")
                End If

                ' The logo path is DatabaseModule.MessageText joined with Defaults.LogoPath.
                ' The image loads only when the check on that path passes; each of the three
                ' outcomes sets visibility from its own flag.
                If Defaults.ShowLogo Then
                    ' DayHolder builds the path twice, once for the SlotHolder115 test and again
                    ' for SelfHolder013, from the same DatabaseModule.MessageText and
                    ' Defaults.LogoPath values.
                    If SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, Defaults.LogoPath)) Then
                        ' picLogo receives a new image through InstanceHolder113 only on this
                        ' path. On the other two paths it keeps any image it already had, and only
                        ' its visibility is changed.
                        Call InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, Defaults.LogoPath)))
                        Call Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(185748) <> 0)
                    Else
                        Call Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(185752) <> 0)
                    End If
                Else
                    Call Holder009.Invoke(Me.picLogo, ResourceReader.ReadInt32(185756) <> 0)
                End If

                ' Same pattern as the logo, using Defaults.StampPath.
                If Defaults.ShowStamp Then
                    ' The stamp follows the same shape with its own three flag entries, so the
                    ' logo and the stamp can end up with different visibility even when their
                    ' settings match.
                    If SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, Defaults.StampPath)) Then
                        Call InstanceHolder113.Invoke(Me.picStamp, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, Defaults.StampPath)))
                        Call Holder009.Invoke(Me.picStamp, ResourceReader.ReadInt32(185760) <> 0)
                    Else
                        Call Holder009.Invoke(Me.picStamp, ResourceReader.ReadInt32(185764) <> 0)
                    End If
                Else
                    Call Holder009.Invoke(Me.picStamp, ResourceReader.ReadInt32(185768) <> 0)
                End If

                If Defaults.ShowHeaderNote Then
                    ' The header note is set only when this test on its text passes. If the
                    ' test fails, lblHeaderNote keeps whatever text and font it already had.
                    If If(SlotHolder106.Execute(SelfHolder042.Execute(Defaults.HeaderNote), "", ResourceReader.ReadInt32(185772) <> 0) = ResourceReader.ReadInt32(185776), 1, 0) = ResourceReader.ReadInt32(185780) Then
                        ' The header and footer notes use the same table entries 303845 and 24774
                        ' around their text, and the same entry 295511 for SharedHolder015. Only
                        ' the ReadSingle value passed to SharedHolder015 differs between the two
                        ' labels.
                        Call TextSetter.Invoke(Me.lblHeaderNote, InstanceHolder095.Execute(StringTable2.GetString(303845), Defaults.HeaderNote, StringTable2.GetString(24774)))
                        Call Holder0452.Invoke(Me.lblHeaderNote, SharedHolder015.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(185784)))
                    End If
                End If

                If Defaults.ShowFooterNote Then
                    ' Unlike the header note, the footer note is set without any test on its
                    ' text.
                    Call TextSetter.Invoke(Me.lblFooterNote, InstanceHolder095.Execute(StringTable2.GetString(303845), Defaults.FooterNote, StringTable2.GetString(24774)))
                    Call Holder0452.Invoke(Me.lblFooterNote, SharedHolder015.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(185788)))
                End If

                If Defaults.ShowVatLine Then
                    ' The VAT line needs both Defaults.ShowVatLine and the screen's VAT
                    ' checkbox. lblVatNumber below depends only on the checkbox, with the same
                    ' text and its own font size.
                    If BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkShowTaxId) Then
                        ' The VAT text comes from the screen's _customerTaxIdTextBox through
                        ' InstanceHolder115 and SlotHolder026, with table entry 22572. When either
                        ' check fails nothing here touches lblVatLine, so it keeps its earlier
                        ' text.
                        Call TextSetter.Invoke(Me.lblVatLine, SlotHolder026.Execute(InstanceHolder115.Invoke(ReportContext.ActiveDocument.InvoiceDetail._customerTaxIdTextBox), StringTable2.GetString(22572)))
                        Call Holder0452.Invoke(Me.lblVatLine, SharedHolder015.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(185792)))
                    End If
                End If

                ' This test sits inside the document-id branch as well, so a receipt that takes
                ' the blanking path fills neither lblVatNumber nor lblVatLine.
                If BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkShowTaxId) Then
                    Call TextSetter.Invoke(Me.lblVatNumber, SlotHolder026.Execute(InstanceHolder115.Invoke(ReportContext.ActiveDocument.InvoiceDetail._customerTaxIdTextBox), StringTable2.GetString(22572)))
                    Call Holder0452.Invoke(Me.lblVatNumber, SharedHolder015.Execute(StringTable2.GetString(295511), ResourceReader.ReadSingle(185796)))
                End If
            End With
        End If

        ' This and everything below run on both paths of the document-id check.
        Call TextSetter.Invoke(Me.lblCompanyName, DayHolder.Execute("", Defaults.CompanyName))

        ' The type is read from cmbInvoiceType, a different control from the cboDocumentType that
        ' decides the balance formula, so the two choices are made independently.
        Dim documentType As Integer = ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cmbInvoiceType)
        ' The document type only picks the text placed around the document number; the number
        ' itself comes from the screen either way.
        If documentType = ResourceReader.ReadInt32(185800) Then
            ' The two branches differ only in the opening table entry. The closing entry 10647 is
            ' the same one placed after the customer name in lblCustomer.
            Call TextSetter.Invoke(Me.lblDocumentNumber, InstanceHolder095.Execute(StringTable2.GetString(323279), Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._invoiceIdTextBox), StringTable2.GetString(10647)))
        Else
            Call TextSetter.Invoke(Me.lblDocumentNumber, InstanceHolder095.Execute(StringTable2.GetString(295544), Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail._invoiceIdTextBox), StringTable2.GetString(10647)))
        End If

        ' This overwrites the blank set in the first branch, so notes print even when the
        ' amount fields were cleared.
        Call ProtectedSelfHolder040.Invoke(Me.txtNotes, DayHolder.Execute("", SelfHolder042.Execute(Defaults.Notes)))

        ' The footer uses Defaults.AlternateNotes when the test on it passes, and falls back
        ' to Defaults.Notes otherwise.
        If If(SlotHolder106.Execute(Defaults.AlternateNotes, "", ResourceReader.ReadInt32(185804) <> 0) = ResourceReader.ReadInt32(185808), 1, 0) = ResourceReader.ReadInt32(185812) Then
            ' Both footer choices are wrapped the same way as txtNotes, with SelfHolder042 and
            ' then DayHolder given an empty first argument, so the branch changes only which
            ' setting is read. The test has the same If(…, 1, 0) shape as the header-note test.
            Call ProtectedSelfHolder040.Invoke(Me.txtFooterText, DayHolder.Execute("", SelfHolder042.Execute(Defaults.AlternateNotes)))
        Else
            Call ProtectedSelfHolder040.Invoke(Me.txtFooterText, DayHolder.Execute("", SelfHolder042.Execute(Defaults.Notes)))
        End If
    End Sub
End Class
