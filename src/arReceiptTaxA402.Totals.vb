' Fills a receipt report's page header each time the header is formatted, mostly from the invoice
' detail form of ReportContext.ActiveDocument. A check on the invoice number either blanks every
' amount and text field, or copies amounts, customer, remarks, images and notes from that form and
' from RecordStore.Defaults. Some report boxes are filled first and then read back to compute the
' net amount and the amount in words, so the order of those assignments matters. The document
' title, company name and currency control visibility are set on both paths.
Imports Support

Partial Public Class arReceiptTaxA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Handles PageHeader1.Format, so it runs again whenever the header is formatted. Report
    ''' controls keep whatever they were last given, which is why each optional field has an
    ''' explicit else branch.
    ''' </summary>
    Private Sub PopulateReceiptTax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader1.Format
        Dim formRef As frmInvoiceDetail
        Dim detailForm As frmInvoiceDetail
        Dim documentType As Integer
        Dim currencyBox As ComboBox

        ' The trimmed invoice number is compared through SlotHolder106 against a resource value.
        ' When they match, the report shows no figures, and every total, remark and company box is
        ' set to empty text.
        If SlotHolder106.Invoke(TextConverter.Apply(txtInvoiceNumber), "", ResourceReader.ReadInt32(248016) <> 0) = ResourceReader.ReadInt32(248020) Then
            formRef = ReportContext.ActiveDocument.InvoiceDetail
            ProtectedSelfHolder040.Apply(txtTotal, "")
            ProtectedSelfHolder040.Apply(txtDiscount, "")
            ProtectedSelfHolder040.Apply(txtNet, "")
            ProtectedSelfHolder040.Apply(txtTotal, "")
            ProtectedSelfHolder040.Apply(txtDiscount, "")
            ProtectedSelfHolder040.Apply(txtRounding, "")
            ProtectedSelfHolder040.Apply(txtNet, "")
            ProtectedSelfHolder040.Apply(txtDeduction, "")
            ProtectedSelfHolder040.Apply(txtPaid, "")
            ProtectedSelfHolder040.Apply(txtAmountInWords, "")
            ProtectedSelfHolder040.Apply(txtCompanyName, "")
            ProtectedSelfHolder040.Apply(txtRemarks, "")
            formRef = InvoiceDetailFormHolder.Form
        Else
            detailForm = ReportContext.ActiveDocument.InvoiceDetail
            ' chkShowAmounts chooses between formatted figures, each using the StringTable2 9062
            ' format, and the form's txtBlankValue placeholder.
            If BoolConverter.Apply(detailForm.chkShowAmounts) Then
                ProtectedSelfHolder040.Apply(txtTotal, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtTotal)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Apply(txtDiscount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtDiscountValue)), StringTable2.GetString(9062)))
                TextSetter.Apply(lblCustomer, InstanceHolder095.Invoke(StringTable2.GetString(295484), Holder045.Apply(detailForm.txtCustomerName), StringTable2.GetString(10647)))
                ProtectedSelfHolder040.Apply(txtRounding, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtRounding)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Apply(txtDeduction, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtDeductionValue)), StringTable2.GetString(9062)))
                ' Only the document type equal to resource value 248024 subtracts the deduction.
                ' The discount, rounding and deduction are read back from the report boxes filled
                ' just above, so those assignments must stay before this line.
                If ReceiptHolder.Apply(detailForm.cmbDocumentType) = ResourceReader.ReadInt32(248024) Then
                    ' Net is the form total minus the discount, the rounding and the deduction.
                    ' For example, 100 - 10 - 0.5 - 5 gives 84.5. For other document types, 100 -
                    ' 10 - 0.5 gives 89.5.
                    ProtectedSelfHolder040.Apply(txtNet, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtTotal)) - DoubleConverter.Invoke(TextConverter.Apply(txtDiscount)) - DoubleConverter.Invoke(TextConverter.Apply(txtRounding)) - DoubleConverter.Invoke(TextConverter.Apply(txtDeduction)), StringTable2.GetString(9062)))
                Else
                    ProtectedSelfHolder040.Apply(txtNet, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtTotal)) - DoubleConverter.Invoke(TextConverter.Apply(txtDiscount)) - DoubleConverter.Invoke(TextConverter.Apply(txtRounding)), StringTable2.GetString(9062)))
                End If
                ProtectedSelfHolder040.Apply(txtPaid, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtPaid)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Apply(txtAmountInWords, StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(DoubleConverter.Invoke(TextConverter.Apply(txtPaid)))))
            Else
                ' With amounts hidden, each figure box shows the same placeholder text, and the
                ' amount in words is left empty.
                ProtectedSelfHolder040.Apply(txtTotal, Holder045.Apply(detailForm.txtBlankValue))
                ProtectedSelfHolder040.Apply(txtDiscount, Holder045.Apply(detailForm.txtBlankValue))
                ' The customer label is built the same way on both paths, with the customer name
                ' between two StringTable2 strings.
                TextSetter.Apply(lblCustomer, InstanceHolder095.Invoke(StringTable2.GetString(295484), Holder045.Apply(detailForm.txtCustomerName), StringTable2.GetString(10647)))
                ProtectedSelfHolder040.Apply(txtRounding, Holder045.Apply(detailForm.txtBlankValue))
                ProtectedSelfHolder040.Apply(txtDeduction, Holder045.Apply(detailForm.txtBlankValue))
                ProtectedSelfHolder040.Apply(txtNet, Holder045.Apply(detailForm.txtBlankValue))
                ProtectedSelfHolder040.Apply(txtPaid, Holder045.Apply(detailForm.txtBlankValue))
                ProtectedSelfHolder040.Apply(txtAmountInWords, "")
            End If

            If BoolConverter.Apply(detailForm.chkShowRemarks) Then
                ' Remarks appear only when chkShowRemarks is ticked. The remark text is passed
                ' through SelfHolder042, then through TextReplacer with an empty replacement for
                ' StringTable2 232, then through DayHolder.
                ProtectedSelfHolder040.Apply(txtRemarks, DayHolder.Invoke("", TextReplacer.Invoke(SelfHolder042.Invoke(Holder045.Apply(detailForm._remarkTextBox)), StringTable2.GetString(232), "")))
            Else
                ProtectedSelfHolder040.Apply(txtRemarks, "")
            End If

            ' The logo needs two things: the ShowLogo default must be on, and SlotHolder115 must
            ' accept the path built from DatabaseModule.MessageText and LogoFile. If either fails,
            ' the picture visibility comes from a different resource flag and no image is loaded.
            If RecordStore.Defaults.ShowLogo Then
                If SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile)) Then
                    InstanceHolder113.Apply(picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.LogoFile)))
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(248028) <> 0)
                Else
                    Holder009.Apply(picLogo, ResourceReader.ReadInt32(248032) <> 0)
                End If
            Else
                Holder009.Apply(picLogo, ResourceReader.ReadInt32(248036) <> 0)
            End If

            ' The signature image follows the same pattern as the logo, using ShowSignature and
            ' SignatureFile.
            If RecordStore.Defaults.ShowSignature Then
                If SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.SignatureFile)) Then
                    InstanceHolder113.Apply(picSignature, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Defaults.SignatureFile)))
                    Holder009.Apply(picSignature, ResourceReader.ReadInt32(248040) <> 0)
                Else
                    Holder009.Apply(picSignature, ResourceReader.ReadInt32(248044) <> 0)
                End If
            Else
                Holder009.Apply(picSignature, ResourceReader.ReadInt32(248048) <> 0)
            End If

            If RecordStore.Defaults.ShowFooterNote Then
                ' The SlotHolder106 result on the footer note is turned into 1 or 0 before it is
                ' compared with another resource value. Only then is the footer label filled and
                ' styled.
                If If(SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Defaults.FooterNote), "", ResourceReader.ReadInt32(248052) <> 0) = ResourceReader.ReadInt32(248056), 1, 0) = ResourceReader.ReadInt32(248060) Then
                    TextSetter.Apply(lblFooterNote, InstanceHolder095.Invoke(StringTable2.GetString(303845), RecordStore.Defaults.FooterNote, StringTable2.GetString(24774)))
                    Holder0452.Apply(lblFooterNote, SharedHolder015.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(248064)))
                End If
            End If

            ' The header note has no check on its text. If ShowHeaderNote is on, the note is
            ' wrapped in the same two strings as the footer.
            If RecordStore.Defaults.ShowHeaderNote Then
                TextSetter.Apply(lblHeaderNote, InstanceHolder095.Invoke(StringTable2.GetString(303845), RecordStore.Defaults.HeaderNote, StringTable2.GetString(24774)))
                Holder0452.Apply(lblHeaderNote, SharedHolder015.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(248068)))
            End If

            ' The cashier label needs both the global ShowCashier default and the form's
            ' chkShowCashier box. It shows the selected cashier, formatted with StringTable2
            ' 22572.
            If RecordStore.Defaults.ShowCashier Then
                If BoolConverter.Apply(ReportContext.ActiveDocument.InvoiceDetail.chkShowCashier) Then
                    TextSetter.Apply(lblCashier, SlotHolder026.Invoke(InstanceHolder115.Apply(ReportContext.ActiveDocument.InvoiceDetail.cmbCashier), StringTable2.GetString(22572)))
                    Holder0452.Apply(lblCashier, SharedHolder015.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(248072)))
                End If
            End If
            detailForm = InvoiceDetailFormHolder.Form
        End If

        ' Runs on both paths. The document type picks which StringTable2 prefix goes in front of
        ' the document number in the title.
        documentType = ReceiptHolder.Apply(ReportContext.ActiveDocument.InvoiceDetail.cmbDocumentType)
        If documentType = ResourceReader.ReadInt32(248076) Then
            TextSetter.Apply(lblDocumentTitle, InstanceHolder095.Invoke(StringTable2.GetString(323279), Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtDocumentNumber), StringTable2.GetString(10647)))
        Else
            TextSetter.Apply(lblDocumentTitle, InstanceHolder095.Invoke(StringTable2.GetString(295544), Holder045.Apply(ReportContext.ActiveDocument.InvoiceDetail.txtDocumentNumber), StringTable2.GetString(10647)))
        End If
        ProtectedSelfHolder040.Apply(txtCompanyName, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Defaults.CompanyTitle)))

        currencyBox = ReportContext.ActiveDocument.InvoiceDetail.cmbCurrency
        ' The currency index is offset by resource value 248080. The three indices starting at
        ' that offset share the first set of visibility flags, and every other index uses the
        ' second set. For example, an index equal to the offset plus 2 gives case 2.
        Select Case ReceiptHolder.Apply(currencyBox) - ResourceReader.ReadInt32(248080)
            Case 0, 1, 2
                Holder009.Apply(lblCurrencyCaption, ResourceReader.ReadInt32(248084) <> 0)
                Holder009.Apply(txtCurrencyTotal, ResourceReader.ReadInt32(248088) <> 0)
                Holder009.Apply(lblExchangeRate, ResourceReader.ReadInt32(248092) <> 0)
                Holder009.Apply(txtExchangeRate, ResourceReader.ReadInt32(248096) <> 0)
                Holder009.Apply(lblForeignTotal, ResourceReader.ReadInt32(248100) <> 0)
                Holder009.Apply(txtForeignTotal, ResourceReader.ReadInt32(248104) <> 0)
            Case Else
                Holder009.Apply(lblCurrencyCaption, ResourceReader.ReadInt32(248108) <> 0)
                Holder009.Apply(txtCurrencyTotal, ResourceReader.ReadInt32(248112) <> 0)
                Holder009.Apply(lblExchangeRate, ResourceReader.ReadInt32(248116) <> 0)
                Holder009.Apply(txtExchangeRate, ResourceReader.ReadInt32(248120) <> 0)
                Holder009.Apply(lblForeignTotal, ResourceReader.ReadInt32(248124) <> 0)
                Holder009.Apply(txtForeignTotal, ResourceReader.ReadInt32(248128) <> 0)
        End Select
        currencyBox = ComboBoxHolder.Selector
    End Sub

End Class
