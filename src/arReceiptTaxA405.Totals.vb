' Fills the receipt's text boxes, captions and pictures each time the page footer is formatted,
' taking values from the invoice detail form of ReportContext.ActiveDocument and from the
' RecordStore.Product settings. A test on the receipt number text chooses between blanking the
' amount, tax-id and note fields and filling them in. On the filled path, the form's show-amounts
' check box decides whether the amounts are formatted numbers or the form's placeholder text. Some
' outputs are computed from text already written into the report's own boxes, so the order of the
' writes matters. The company name, received-from caption, tax id and payer caption are written
' after the branch, so both paths set them.
Imports DataDynamics.ActiveReports
Imports Support

Partial Public Class arReceiptTaxA405
    Inherits ActiveReport

    ''' <summary>
    ''' Runs on every Format of _pageFooter1, so every field it writes is refreshed each time the
    ''' footer is laid out.
    ''' </summary>
    Private Sub FillReceiptFields(sender As Object, e As EventArgs) Handles _pageFooter1.Format

        Dim frmInvoiceDetailBlank As frmInvoiceDetail
        Dim frmInvoiceDetailX As frmInvoiceDetail

        ' The receipt number text is passed to SlotHolder106 and the result is compared with a
        ' constant-table value; a match takes the blanking path below instead of the filled one.
        If SlotHolder106.Execute(TextConverter.Invoke(Me.txtReceiptNumber), "", ConstantTable.ReadInt32(260352) <> 0) = ConstantTable.ReadInt32(260356) Then

            frmInvoiceDetailBlank = ReportContext.ActiveDocument.InvoiceDetail
            ProtectedSelfHolder040.Invoke(Me.txtAmount, "")
            ProtectedSelfHolder040.Invoke(Me.txtDeduction1, "")
            ProtectedSelfHolder040.Invoke(Me.txtNetAmount, "")
            ProtectedSelfHolder040.Invoke(Me.txtAmount, "")
            ProtectedSelfHolder040.Invoke(Me.txtDeduction1, "")
            ProtectedSelfHolder040.Invoke(Me.txtDeduction2, "")
            ProtectedSelfHolder040.Invoke(Me.txtNetAmount, "")
            ProtectedSelfHolder040.Invoke(Me.txtDeduction3, "")
            ProtectedSelfHolder040.Invoke(Me.txtTotalAmount, "")
            ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, "")
            ProtectedSelfHolder040.Invoke(Me.txtTaxId, "")
            ProtectedSelfHolder040.Invoke(Me.txtNotes, "")
            frmInvoiceDetailBlank = InvoiceDetailFormHolder.Form

        Else

            frmInvoiceDetailX = ReportContext.ActiveDocument.InvoiceDetail

            ' When the show-amounts box is ticked, each amount is parsed from the form with
            ' DoubleConverter and re-rendered with the same string-table format entry, 9062.
            If BoolConverter.Invoke(frmInvoiceDetailX.chkShowAmounts) Then

                ProtectedSelfHolder040.Invoke(Me.txtAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(frmInvoiceDetailX.txtAmount)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Invoke(Me.txtDeduction1, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(frmInvoiceDetailX.txtDiscountAmount)), StringTable2.GetString(9062)))
                ' The amount caption is built as a string-table prefix, the form's currency text
                ' and a string-table suffix, and it is written identically whether or not amounts
                ' are shown.
                TextSetter.Invoke(Me.lblAmountCaption, InstanceHolder095.Execute(StringTable2.GetString(295484), Holder045.Invoke(frmInvoiceDetailX.txtCurrency), StringTable2.GetString(10647)))
                ProtectedSelfHolder040.Invoke(Me.txtDeduction2, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(frmInvoiceDetailX.txtDeduction2)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Invoke(Me.txtDeduction3, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(frmInvoiceDetailX.txtOtherDeduction)), StringTable2.GetString(9062)))

                If ReceiptHolder.Invoke(frmInvoiceDetailX.cboPaymentType) = ConstantTable.ReadInt32(260360) Then
                    ProtectedSelfHolder040.Invoke(Me.txtNetAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(frmInvoiceDetailX.txtAmount)) _
                        - DoubleConverter.Execute(TextConverter.Invoke(Me.txtDeduction1)) _
                        - DoubleConverter.Execute(TextConverter.Invoke(Me.txtDeduction2)) _
                        - DoubleConverter.Execute(TextConverter.Invoke(Me.txtDeduction3)), StringTable2.GetString(9062)))
                Else
                    ProtectedSelfHolder040.Invoke(Me.txtNetAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(frmInvoiceDetailX.txtAmount)) _
                        - DoubleConverter.Execute(TextConverter.Invoke(Me.txtDeduction1)) _
                        - DoubleConverter.Execute(TextConverter.Invoke(Me.txtDeduction2)), StringTable2.GetString(9062)))
                End If

                ' The total is taken straight from the form's own total box; it is not recomputed
                ' from the net amount.
                ProtectedSelfHolder040.Invoke(Me.txtTotalAmount, SlotHolder026.Execute(DoubleConverter.Execute(Holder045.Invoke(frmInvoiceDetailX.txtTotalAmount)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(DoubleConverter.Execute(TextConverter.Invoke(Me.txtTotalAmount)))))

            Else

                ' With amounts hidden, every amount box gets the form's placeholder text and the
                ' amount in words is left empty.
                ProtectedSelfHolder040.Invoke(Me.txtAmount, Holder045.Invoke(frmInvoiceDetailX.txtPlaceholder))
                ProtectedSelfHolder040.Invoke(Me.txtDeduction1, Holder045.Invoke(frmInvoiceDetailX.txtPlaceholder))
                TextSetter.Invoke(Me.lblAmountCaption, InstanceHolder095.Execute(StringTable2.GetString(295484), Holder045.Invoke(frmInvoiceDetailX.txtCurrency), StringTable2.GetString(10647)))
                ProtectedSelfHolder040.Invoke(Me.txtDeduction2, Holder045.Invoke(frmInvoiceDetailX.txtPlaceholder))
                ProtectedSelfHolder040.Invoke(Me.txtDeduction3, Holder045.Invoke(frmInvoiceDetailX.txtPlaceholder))
                ProtectedSelfHolder040.Invoke(Me.txtNetAmount, Holder045.Invoke(frmInvoiceDetailX.txtPlaceholder))
                ProtectedSelfHolder040.Invoke(Me.txtTotalAmount, Holder045.Invoke(frmInvoiceDetailX.txtPlaceholder))
                ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, "")

            End If

            If BoolConverter.Invoke(frmInvoiceDetailX.chkShowNotes) Then
                ' The remark text goes through SelfHolder042, then has string-table entry 232
                ' replaced by an empty string before being written into the notes box.
                ProtectedSelfHolder040.Invoke(Me.txtNotes, DayHolder.Execute("", TextReplacer.Invoke(SelfHolder042.Execute(Holder045.Invoke(frmInvoiceDetailX._remarkTextBox)), StringTable2.GetString(232), "")))
            Else
                ProtectedSelfHolder040.Invoke(Me.txtNotes, "")
            End If

            ' The logo is loaded only when the product setting is on and the SlotHolder115 check
            ' on the path built from DatabaseModule.MessageText and LogoFile passes. Each of the
            ' three outcomes passes its own constant-table flag to Holder009.
            If RecordStore.Product.ShowLogo Then
                If SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.LogoFile)) Then
                    InstanceHolder113.Invoke(Me.picLogo, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                    Holder009.Invoke(Me.picLogo, ConstantTable.ReadInt32(260364) <> 0)
                Else
                    Holder009.Invoke(Me.picLogo, ConstantTable.ReadInt32(260368) <> 0)
                End If
            Else
                Holder009.Invoke(Me.picLogo, ConstantTable.ReadInt32(260372) <> 0)
            End If

            ' The stamp follows the same three-way pattern as the logo, using StampFile and
            ' separate constant-table entries.
            If RecordStore.Product.ShowStamp Then
                If SlotHolder115.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.StampFile)) Then
                    InstanceHolder113.Invoke(Me.picStamp, SelfHolder013.Execute(DayHolder.Execute(DatabaseModule.MessageText, RecordStore.Product.StampFile)))
                    Holder009.Invoke(Me.picStamp, ConstantTable.ReadInt32(260376) <> 0)
                Else
                    Holder009.Invoke(Me.picStamp, ConstantTable.ReadInt32(260380) <> 0)
                End If
            Else
                Holder009.Invoke(Me.picStamp, ConstantTable.ReadInt32(260384) <> 0)
            End If

            If RecordStore.Product.ShowAddress Then
                ' The SlotHolder106 result is mapped to 1 or 0 and compared again. When it does
                ' not match, lblAddress is not written at all and keeps its previous text.
                If If(SlotHolder106.Execute(SelfHolder042.Execute(RecordStore.Product.Address), "", ConstantTable.ReadInt32(260388) <> 0) = ConstantTable.ReadInt32(260392), 1, 0) = ConstantTable.ReadInt32(260396) Then
                    TextSetter.Invoke(Me.lblAddress, InstanceHolder095.Execute(StringTable2.GetString(303845), RecordStore.Product.Address, StringTable2.GetString(24774)))
                    Holder0452.Invoke(Me.lblAddress, SharedHolder015.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(260400)))
                End If
            End If

            ' The phone label uses the same string-table wrapper and SharedHolder015 style call as
            ' the address, but with its own single value from the constant table.
            If RecordStore.Product.ShowPhone Then
                TextSetter.Invoke(Me.lblPhone, InstanceHolder095.Execute(StringTable2.GetString(303845), RecordStore.Product.Phone, StringTable2.GetString(24774)))
                Holder0452.Invoke(Me.lblPhone, SharedHolder015.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(260404)))
            End If

            If RecordStore.Product.ShowDate Then
                ' The date appears only when both the product setting and the form's show-date box
                ' are on, formatted with string-table entry 22572.
                If BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkShowDate) Then
                    TextSetter.Invoke(Me.lblDate, SlotHolder026.Execute(InstanceHolder115.Invoke(ReportContext.ActiveDocument.InvoiceDetail.dtpDate), StringTable2.GetString(22572)))
                    Holder0452.Invoke(Me.lblDate, SharedHolder015.Execute(StringTable2.GetString(295511), ConstantTable.ReadSingle(260408)))
                End If
            End If

            frmInvoiceDetailX = InvoiceDetailFormHolder.Form

        End If

        ' The lines from here on run after either branch, so even a blanked receipt gets its
        ' company name, tax id and the two payer captions.
        TextSetter.Invoke(Me.lblCompanyName, DayHolder.Execute("", RecordStore.Product.CompanyName))

        ' Only one payment type value gets the first received-from prefix; every other type gets
        ' the second prefix. The payer name and suffix are the same in both cases.
        Select Case ReceiptHolder.Invoke(ReportContext.ActiveDocument.InvoiceDetail.cboPaymentType)
            Case ConstantTable.ReadInt32(260412)
                TextSetter.Invoke(Me.lblReceivedFrom, InstanceHolder095.Execute(StringTable2.GetString(323279), Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtPayer), StringTable2.GetString(10647)))
            Case Else
                TextSetter.Invoke(Me.lblReceivedFrom, InstanceHolder095.Execute(StringTable2.GetString(295544), Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtPayer), StringTable2.GetString(10647)))
        End Select

        ' txtTaxId is written here on both paths, after the blanking path may already have set it
        ' to an empty string.
        ProtectedSelfHolder040.Invoke(Me.txtTaxId, DayHolder.Execute("", SelfHolder042.Execute(RecordStore.Product.TaxId)))
        TextSetter.Invoke(Me.lblPayerCaption, InstanceHolder095.Execute(StringTable2.GetString(326240), Holder045.Invoke(ReportContext.ActiveDocument.InvoiceDetail.txtPayer), StringTable2.GetString(10647)))

    End Sub

End Class
