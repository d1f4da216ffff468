' Fills the receipt's page footer with invoice totals, remarks, line-item details and terms each
' time that footer is formatted. The single handler reads from the shared
' Support.ReportContext.ActiveDocument.InvoiceDetail form and from Support.RecordStore.Product,
' and writes into this report's controls through Support helper delegates. When the invoice-number
' test matches, the totals are blanked; otherwise chkCalculateTotals decides whether amounts are
' formatted from the form or filled with its zero-amount text. Some footer values are computed
' from controls written earlier in the same call, so the order of assignments matters. The terms,
' tariff and decimals fields are set on every pass, whichever branch runs.
Imports DataDynamics.ActiveReports
Partial Public Class arReceiptA410
    Inherits ActiveReport

    ''' <summary>
    ''' ActiveReports raises the Format event for PageFooter1 before the section is rendered, so
    ''' this runs on each footer render and shows the document state at that moment.
    ''' </summary>
    Private Sub PopulateInvoiceFields(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' The SlotHolder106 result for the invoice-number text, taken against an empty string, is
        ' compared with a resource integer; a match takes the blank-footer path and any other
        ' result fills the totals.
        If Support.SlotHolder106.Run(Support.TextConverter.Invoke(txtInvoiceNumber), "", Support.ResourceReader.ReadInt32(219664) <> 0) = Support.ResourceReader.ReadInt32(219668) Then
            With Support.ReportContext.ActiveDocument.InvoiceDetail
                ' Clears the totals, the amount text, the terms line and the remarks; txtRate and
                ' the line-item controls are not touched on this path, so they keep whatever text
                ' they already held.
                Support.ProtectedSelfHolder040.Invoke(txtSubtotal, "")
                Support.ProtectedSelfHolder040.Invoke(txtDiscount, "")
                Support.ProtectedSelfHolder040.Invoke(txtNetAmount, "")
                Support.ProtectedSelfHolder040.Invoke(txtSubtotal, "")
                Support.ProtectedSelfHolder040.Invoke(txtDiscount, "")
                Support.ProtectedSelfHolder040.Invoke(txtTax, "")
                Support.ProtectedSelfHolder040.Invoke(txtNetAmount, "")
                Support.ProtectedSelfHolder040.Invoke(txtFreight, "")
                Support.ProtectedSelfHolder040.Invoke(txtAmountDue, "")
                Support.ProtectedSelfHolder040.Invoke(txtAmountText, "")
                Support.ProtectedSelfHolder040.Invoke(txtLine4ModT, "")
                Support.ProtectedSelfHolder040.Invoke(txtRemarks, "")
            End With
        Else
            With Support.ReportContext.ActiveDocument.InvoiceDetail
                ' chkCalculateTotals chooses between amounts formatted from the detail form and
                ' the form's zero-amount text for every total.
                If Support.BoolConverter.Invoke(.chkCalculateTotals) Then
                    ' Each amount is parsed with DoubleConverter and reformatted by SlotHolder026
                    ' with the same string-table format, so all totals share one display format.
                    Support.ProtectedSelfHolder040.Invoke(txtSubtotal, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(.txtSubtotal)), Support.StringTable2.GetString(9062)))
                    Support.ProtectedSelfHolder040.Invoke(txtDiscount, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(.txtDiscountAmount)), Support.StringTable2.GetString(9062)))
                    ' The rate label joins a prefix, the raw tax-rate text and a suffix through
                    ' InstanceHolder095; the rate itself is not parsed or reformatted.
                    Support.TextSetter.Invoke(txtRate, Support.InstanceHolder095.Run(Support.StringTable2.GetString(295484), Support.Holder045.Invoke(.txtTaxRate), Support.StringTable2.GetString(10647)))
                    Support.ProtectedSelfHolder040.Invoke(txtTax, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(.txtTax)), Support.StringTable2.GetString(9062)))
                    Support.ProtectedSelfHolder040.Invoke(txtFreight, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(.txtFreightAmount)), Support.StringTable2.GetString(9062)))
                    ' Net amount reads discount, tax and freight back from the footer controls
                    ' just written, not from the form, so those assignments must stay above. When
                    ' the transaction type matches the resource value, freight is also subtracted:
                    ' subtotal 100, discount 10, tax 5, freight 3 gives 82; otherwise 85.
                    If Support.ReceiptHolder.Invoke(.cboTransactionType) = Support.ResourceReader.ReadInt32(219672) Then
                        Support.ProtectedSelfHolder040.Invoke(txtNetAmount, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(.txtSubtotal)) - Support.DoubleConverter.Run(Support.TextConverter.Invoke(txtDiscount)) - Support.DoubleConverter.Run(Support.TextConverter.Invoke(txtTax)) - Support.DoubleConverter.Run(Support.TextConverter.Invoke(txtFreight)), Support.StringTable2.GetString(9062)))
                    Else
                        Support.ProtectedSelfHolder040.Invoke(txtNetAmount, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(.txtSubtotal)) - Support.DoubleConverter.Run(Support.TextConverter.Invoke(txtDiscount)) - Support.DoubleConverter.Run(Support.TextConverter.Invoke(txtTax)), Support.StringTable2.GetString(9062)))
                    End If
                    ' Amount due is copied from the form's own field rather than derived from the
                    ' net amount, so the two values can differ.
                    Support.ProtectedSelfHolder040.Invoke(txtAmountDue, Support.SlotHolder026.Run(Support.DoubleConverter.Run(Support.Holder045.Invoke(.txtAmountDue)), Support.StringTable2.GetString(9062)))
                    ' The amount in words is built from txtAmountDue after it has been
                    ' reformatted, so it follows the displayed value; moving this above the
                    ' previous line would convert the text left from the last pass.
                    Support.ProtectedSelfHolder040.Invoke(txtAmountText, Support.StringDateHelpers.ConvertCharacterSet(Support.AmountToTextConverter.Invoke(Support.DoubleConverter.Run(Support.TextConverter.Invoke(txtAmountDue)))))
                    If Support.BoolConverter.Invoke(.chkPrintRemarks) Then
                        ' Every occurrence of one string-table entry is removed from the remarks
                        ' by TextReplacer before DayHolder joins the result onto an empty prefix.
                        Support.ProtectedSelfHolder040.Invoke(txtRemarks, Support.DayHolder.Run("", Support.TextReplacer.Invoke(Support.SelfHolder042.Run(Support.Holder045.Invoke(.txtRemarks)), Support.StringTable2.GetString(232), "")))
                    Else
                        Support.ProtectedSelfHolder040.Invoke(txtRemarks, "")
                    End If
                    ' Only line-item types 0 to 4 have cases; any other value leaves the line-item
                    ' controls as an earlier pass set them. Each case sets the same four controls
                    ' from its own resource values.
                    Select Case Support.ReceiptHolder.Invoke(.cboLineItemType)
                        Case 0
                            Support.SlotHolder053.Invoke(Me.txtLineAmountTag, (Support.ResourceReader.ReadInt32(219676) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountProductTax, (Support.ResourceReader.ReadInt32(219680) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountGSTax, (Support.ResourceReader.ReadInt32(219684) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountPSTax, (Support.ResourceReader.ReadInt32(219688) <> 0))
                        Case 1
                            Support.SlotHolder053.Invoke(Me.txtLineAmountTag, (Support.ResourceReader.ReadInt32(219692) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountProductTax, (Support.ResourceReader.ReadInt32(219696) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountGSTax, (Support.ResourceReader.ReadInt32(219700) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountPSTax, (Support.ResourceReader.ReadInt32(219704) <> 0))
                        Case 2
                            Support.SlotHolder053.Invoke(Me.txtLineAmountTag, (Support.ResourceReader.ReadInt32(219708) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountProductTax, (Support.ResourceReader.ReadInt32(219712) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountGSTax, (Support.ResourceReader.ReadInt32(219716) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountPSTax, (Support.ResourceReader.ReadInt32(219720) <> 0))
                            ' Types 2, 3 and 4 also copy the bank account, read late-bound, and
                            ' the line amount, and set two further controls; types 0 and 1 leave
                            ' those controls as they were.
                            Support.ProtectedSelfHolder040.Invoke(Me.txtLineAmountAccount, Support.LateBoundTextReader.Invoke(.txtBankAccountNo))
                            Support.ProtectedSelfHolder040.Invoke(Me.txtLineAmount, Support.Holder045.Invoke(.txtLineAmount))
                            Support.Holder009.Invoke(txtLineAmountLineAllowance, (Support.ResourceReader.ReadInt32(219724) <> 0))
                            Support.Holder009.Invoke(txtLineAmountGPCS, (Support.ResourceReader.ReadInt32(219728) <> 0))
                        Case 3
                            Support.SlotHolder053.Invoke(Me.txtLineAmountTag, (Support.ResourceReader.ReadInt32(219732) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountProductTax, (Support.ResourceReader.ReadInt32(219736) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountGSTax, (Support.ResourceReader.ReadInt32(219740) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountPSTax, (Support.ResourceReader.ReadInt32(219744) <> 0))
                            Support.ProtectedSelfHolder040.Invoke(Me.txtLineAmountAccount, Support.LateBoundTextReader.Invoke(.txtBankAccountNo))
                            Support.ProtectedSelfHolder040.Invoke(Me.txtLineAmount, Support.Holder045.Invoke(.txtLineAmount))
                            Support.Holder009.Invoke(txtLineAmountLineAllowance, (Support.ResourceReader.ReadInt32(219748) <> 0))
                            Support.Holder009.Invoke(txtLineAmountGPCS, (Support.ResourceReader.ReadInt32(219752) <> 0))
                        Case 4
                            Support.SlotHolder053.Invoke(Me.txtLineAmountTag, (Support.ResourceReader.ReadInt32(219756) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountProductTax, (Support.ResourceReader.ReadInt32(219760) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountGSTax, (Support.ResourceReader.ReadInt32(219764) <> 0))
                            Support.SlotHolder053.Invoke(Me.txtLineAmountPSTax, (Support.ResourceReader.ReadInt32(219768) <> 0))
                            Support.ProtectedSelfHolder040.Invoke(Me.txtLineAmountAccount, Support.LateBoundTextReader.Invoke(.txtBankAccountNo))
                            Support.ProtectedSelfHolder040.Invoke(Me.txtLineAmount, Support.Holder045.Invoke(.txtLineAmount))
                            Support.Holder009.Invoke(txtLineAmountLineAllowance, (Support.ResourceReader.ReadInt32(219772) <> 0))
                            Support.Holder009.Invoke(txtLineAmountGPCS, (Support.ResourceReader.ReadInt32(219776) <> 0))
                    End Select
                    ' Unit of measurement is copied whatever the line-item type, but only when
                    ' totals are calculated.
                    Support.ProtectedSelfHolder040.Invoke(txtLineAmountUnitOfMeasurement, Support.Holder045.Invoke(.txtLineAmountUnitOfMeasurement))
                Else
                    ' With calculation off, each amount shows the form's zero-amount text
                    ' verbatim, without the format applied above, while the tax-rate label is
                    ' still built the same way.
                    Support.ProtectedSelfHolder040.Invoke(txtSubtotal, Support.Holder045.Invoke(.txtZeroAmount))
                    Support.ProtectedSelfHolder040.Invoke(txtDiscount, Support.Holder045.Invoke(.txtZeroAmount))
                    Support.TextSetter.Invoke(txtRate, Support.InstanceHolder095.Run(Support.StringTable2.GetString(295484), Support.Holder045.Invoke(.txtTaxRate), Support.StringTable2.GetString(10647)))
                    Support.ProtectedSelfHolder040.Invoke(txtTax, Support.Holder045.Invoke(.txtZeroAmount))
                    Support.ProtectedSelfHolder040.Invoke(txtFreight, Support.Holder045.Invoke(.txtZeroAmount))
                    Support.ProtectedSelfHolder040.Invoke(txtNetAmount, Support.Holder045.Invoke(.txtZeroAmount))
                    Support.ProtectedSelfHolder040.Invoke(txtAmountDue, Support.Holder045.Invoke(.txtZeroAmount))
                    Support.ProtectedSelfHolder040.Invoke(txtAmountText, "")
                End If
                ' SlotHolder115 tests MessageText joined with the product's serial reference; on
                ' success the control gets SelfHolder013 of that same joined text, and each of the
                ' three outcomes passes its own resource value to Holder009.
                If Support.RecordStore.Product.UseSerialReference Then
                    If Support.SlotHolder115.Run(Support.DayHolder.Run(Support.DatabaseModule.MessageText, Support.RecordStore.Product.SerialReference)) Then
                        Support.InstanceHolder113.Invoke(Me.txtLineAmountSerialReferenceNumber, Support.SelfHolder013.Run(Support.DayHolder.Run(Support.DatabaseModule.MessageText, Support.RecordStore.Product.SerialReference)))
                        Support.Holder009.Invoke(Me.txtLineAmountSerialReferenceNumber, (Support.ResourceReader.ReadInt32(219780) <> 0))
                    Else
                        Support.Holder009.Invoke(Me.txtLineAmountSerialReferenceNumber, (Support.ResourceReader.ReadInt32(219784) <> 0))
                    End If
                Else
                    Support.Holder009.Invoke(Me.txtLineAmountSerialReferenceNumber, (Support.ResourceReader.ReadInt32(219788) <> 0))
                End If

                ' Set on every non-blank pass, independent of any product setting.
                Support.Holder009.Invoke(txtLineAmountRegister, (Support.ResourceReader.ReadInt32(219792) <> 0))
                If Support.RecordStore.Product.ShowServiceCode Then
                    ' The If(...,1,0) turns the SlotHolder106 comparison into 1 or 0, which is
                    ' then compared with a further resource integer; only a match writes the
                    ' second service-code line and applies Holder0452 with a value from
                    ' SharedHolder015.
                    If If(Support.SlotHolder106.Run(Support.SelfHolder042.Run(Support.RecordStore.Product.ServiceCode), "", Support.ResourceReader.ReadInt32(219796) <> 0) = Support.ResourceReader.ReadInt32(219800), 1, 0) = Support.ResourceReader.ReadInt32(219804) Then
                        Support.TextSetter.Invoke(Me.txtLineAmountServiceCodeLine2, Support.InstanceHolder095.Run(Support.StringTable2.GetString(303845), Support.RecordStore.Product.ServiceCode, Support.StringTable2.GetString(24774)))
                        Support.Holder0452.Invoke(Me.txtLineAmountServiceCodeLine2, Support.SharedHolder015.Run(Support.StringTable2.GetString(295511), Support.ResourceReader.ReadSingle(219808)))
                    End If
                End If
                ' Reads the same InvoiceDetail object as the With block; this first service-code
                ' line depends only on chkServiceCode, not on the product's ShowServiceCode.
                If Support.BoolConverter.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.chkServiceCode) Then
                    Support.TextSetter.Invoke(Me.txtLineAmountServiceCodeLine1, Support.SlotHolder026.Run(Support.InstanceHolder115.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.txtServiceCode), Support.StringTable2.GetString(22572)))
                    Support.Holder0452.Invoke(Me.txtLineAmountServiceCodeLine1, Support.SharedHolder015.Run(Support.StringTable2.GetString(295511), Support.ResourceReader.ReadSingle(219812)))
                End If
            End With
        End If

        ' From here on the code runs on both paths, including the blank-invoice one.
        Support.TextSetter.Invoke(Me.txtLineAmountNumberOfDecimals, Support.DayHolder.Run("", Support.RecordStore.Product.NumberOfDecimals))
        ' sCode reads the same transaction type as the net-amount test but is compared against a
        ' different resource value to choose the tariff label prefix.
        Dim sCode As Integer = Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.cboTransactionType)
        If sCode = Support.ResourceReader.ReadInt32(219816) Then
            Support.TextSetter.Invoke(Me.txtImportTariffNumberCode1, Support.InstanceHolder095.Run(Support.StringTable2.GetString(323279), Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.txtTariffNumber), Support.StringTable2.GetString(10647)))
        Else
            Support.TextSetter.Invoke(Me.txtImportTariffNumberCode1, Support.InstanceHolder095.Run(Support.StringTable2.GetString(295544), Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.txtTariffNumber), Support.StringTable2.GetString(10647)))
        End If
        ' The blank path cleared txtLine4ModT above, but this line refills it from ModeTerms, so
        ' that clearing never shows.
        Support.ProtectedSelfHolder040.Invoke(Me.txtLine4ModT, Support.DayHolder.Run("", Support.SelfHolder042.Run(Support.RecordStore.Product.ModeTerms)))
        ' The same If(...,1,0) pattern tests FreightTerms; when it fails, txtLine4Frt falls back
        ' to ModeTerms, so both terms lines then show the same text.
        If If(Support.SlotHolder106.Run(Support.RecordStore.Product.FreightTerms, "", Support.ResourceReader.ReadInt32(219820) <> 0) = Support.ResourceReader.ReadInt32(219824), 1, 0) = Support.ResourceReader.ReadInt32(219828) Then
            Support.ProtectedSelfHolder040.Invoke(Me.txtLine4Frt, Support.DayHolder.Run("", Support.SelfHolder042.Run(Support.RecordStore.Product.FreightTerms)))
        Else
            Support.ProtectedSelfHolder040.Invoke(Me.txtLine4Frt, Support.DayHolder.Run("", Support.SelfHolder042.Run(Support.RecordStore.Product.ModeTerms)))
        End If
    End Sub

End Class
