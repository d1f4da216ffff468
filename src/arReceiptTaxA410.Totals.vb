' Fills the receipt's page footer each time it is formatted, reading values from the invoice
' detail form that ReportContext.ActiveDocument.Current returns. A check on the receipt number
' text picks one of two paths. The first passes an empty string for each amount, paid, tax-number
' and notes field. The second fills those fields either with computed amounts or with the form's
' empty-value text, depending on the form's show-amounts check box, and also handles the logo and
' header note. The footer text, payment label and tax number are then set on both paths.
Imports Support

Partial Public Class arReceiptTaxA410
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub OnPageFooterFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Dim receiptType As Integer
        ' The receipt number text goes through SlotHolder106 and is compared with a resource
        ' integer. That result alone decides which of the two paths runs.
        If SlotHolder106.Invoke(TextConverter.Apply(Me.txtReceiptNo), "", ResourceReader.ReadInt32(277276) <> 0) = ResourceReader.ReadInt32(277280) Then
            Dim objInvoiceDetail As frmInvoiceDetail = ReportContext.ActiveDocument.Current
            ProtectedSelfHolder040.Apply(Me.txtTotal, "")
            ProtectedSelfHolder040.Apply(Me.txtDiscount, "")
            ProtectedSelfHolder040.Apply(Me.txtNet, "")
            ProtectedSelfHolder040.Apply(Me.txtTotal, "")
            ProtectedSelfHolder040.Apply(Me.txtDiscount, "")
            ProtectedSelfHolder040.Apply(Me.txtTax, "")
            ProtectedSelfHolder040.Apply(Me.txtNet, "")
            ProtectedSelfHolder040.Apply(Me.txtAdditions, "")
            ProtectedSelfHolder040.Apply(Me.txtPaid, "")
            ProtectedSelfHolder040.Apply(Me.txtPaidInWords, "")
            ProtectedSelfHolder040.Apply(Me.txtTaxNumber, "")
            ProtectedSelfHolder040.Apply(Me.txtNotes, "")
            objInvoiceDetail = InvoiceDetailFormHolder.Form
        Else
            Dim objDetail As frmInvoiceDetail = ReportContext.ActiveDocument.Current
            ' When the form's show-amounts box is unchecked, the Else branch copies the form's
            ' txtEmptyValue text into each amount field instead.
            If BoolConverter.Apply(objDetail.chkShowAmounts) Then
                ProtectedSelfHolder040.Apply(Me.txtTotal, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(objDetail.txtTotal)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Apply(Me.txtDiscount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(objDetail.txtDiscountValue)), StringTable2.GetString(9062)))
                TextSetter.Apply(Me.txtCustomer, InstanceHolder095.Invoke(StringTable2.GetString(295484), Holder045.Apply(objDetail.cboCustomer), StringTable2.GetString(10647)))
                ProtectedSelfHolder040.Apply(Me.txtTax, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(objDetail.txtTax)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Apply(Me.txtAdditions, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(objDetail.txtAdditionsValue)), StringTable2.GetString(9062)))
                If ReceiptHolder.Apply(objDetail.cboPaymentType) = ResourceReader.ReadInt32(277284) Then
                    ProtectedSelfHolder040.Apply(Me.txtNet, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(objDetail.txtTotal)) - DoubleConverter.Invoke(TextConverter.Apply(Me.txtDiscount)) - DoubleConverter.Invoke(TextConverter.Apply(Me.txtTax)) - DoubleConverter.Invoke(TextConverter.Apply(Me.txtAdditions)), StringTable2.GetString(9062)))
                Else
                    ProtectedSelfHolder040.Apply(Me.txtNet, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(objDetail.txtTotal)) - DoubleConverter.Invoke(TextConverter.Apply(Me.txtDiscount)) - DoubleConverter.Invoke(TextConverter.Apply(Me.txtTax)), StringTable2.GetString(9062)))
                End If
                ProtectedSelfHolder040.Apply(Me.txtPaid, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(objDetail.txtPaid)), StringTable2.GetString(9062)))
                ProtectedSelfHolder040.Apply(Me.txtPaidInWords, StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(DoubleConverter.Invoke(TextConverter.Apply(Me.txtPaid)))))
                If BoolConverter.Apply(objDetail.chkShowNotes) Then
                    ' Notes are taken from the remark box only when the show-notes box is checked.
                    ' One StringTable2 string is removed from the text before it is wrapped.
                    ProtectedSelfHolder040.Apply(Me.txtNotes, DayHolder.Invoke("", TextReplacer.Invoke(SelfHolder042.Invoke(Holder045.Apply(objDetail._remarkTextBox)), StringTable2.GetString(232), "")))
                Else
                    ProtectedSelfHolder040.Apply(Me.txtNotes, "")
                End If
            Else
                ' The customer line is still set here from cboCustomer, so it appears even when
                ' amounts are hidden.
                ProtectedSelfHolder040.Apply(Me.txtTotal, Holder045.Apply(objDetail.txtEmptyValue))
                ProtectedSelfHolder040.Apply(Me.txtDiscount, Holder045.Apply(objDetail.txtEmptyValue))
                TextSetter.Apply(Me.txtCustomer, InstanceHolder095.Invoke(StringTable2.GetString(295484), Holder045.Apply(objDetail.cboCustomer), StringTable2.GetString(10647)))
                ProtectedSelfHolder040.Apply(Me.txtTax, Holder045.Apply(objDetail.txtEmptyValue))
                ProtectedSelfHolder040.Apply(Me.txtAdditions, Holder045.Apply(objDetail.txtEmptyValue))
                ProtectedSelfHolder040.Apply(Me.txtNet, Holder045.Apply(objDetail.txtEmptyValue))
                ProtectedSelfHolder040.Apply(Me.txtPaid, Holder045.Apply(objDetail.txtEmptyValue))
                ProtectedSelfHolder040.Apply(Me.txtPaidInWords, "")
            End If
            ' The picture is loaded only when ShowLogo is on and the SlotHolder115 check on the
            ' path passes. The path is built from MessageText and LogoFile. In every case, picLogo
            ' then gets a resource-read flag.
            If RecordStore.Product.ShowLogo Then
                If SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFile)) Then
                    InstanceHolder113.Apply(Me.picLogo, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.LogoFile)))
                    Holder009.Apply(Me.picLogo, ResourceReader.ReadInt32(277288) <> 0)
                Else
                    Holder009.Apply(Me.picLogo, ResourceReader.ReadInt32(277292) <> 0)
                End If
            Else
                Holder009.Apply(Me.picLogo, ResourceReader.ReadInt32(277296) <> 0)
            End If
            Holder009.Apply(Me.lblCopy, ResourceReader.ReadInt32(277300) <> 0)
            If RecordStore.Product.ShowHeaderNote Then
                ' The inner comparison is turned into 1 or 0 before being compared with a third
                ' resource integer. The header note is set only when both that test and
                ' ShowHeaderNote pass.
                If If(SlotHolder106.Invoke(SelfHolder042.Invoke(RecordStore.Product.HeaderNote), "", ResourceReader.ReadInt32(277304) <> 0) = ResourceReader.ReadInt32(277308), 1, 0) = ResourceReader.ReadInt32(277312) Then
                    TextSetter.Apply(Me.lblHeaderNote, InstanceHolder095.Invoke(StringTable2.GetString(303845), RecordStore.Product.HeaderNote, StringTable2.GetString(24774)))
                    ' The header note label's font-related setting comes from SharedHolder015,
                    ' using a named string and a resource single.
                    Holder0452.Apply(Me.lblHeaderNote, SharedHolder015.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(277316)))
                End If
            End If
            objDetail = InvoiceDetailFormHolder.Form
        End If
        TextSetter.Apply(Me.lblFooter, DayHolder.Invoke("", RecordStore.Product.FooterText))
        ' The payment type is read again from the current document rather than from either
        ' branch's local variable. It only selects which StringTable2 prefix goes before the
        ' reference text.
        receiptType = ReceiptHolder.Apply(ReportContext.ActiveDocument.Current.cboPaymentType)
        If receiptType = ResourceReader.ReadInt32(277320) Then
            TextSetter.Apply(Me.lblPaymentInfo, InstanceHolder095.Invoke(StringTable2.GetString(323279), Holder045.Apply(ReportContext.ActiveDocument.Current.txtReference), StringTable2.GetString(10647)))
        Else
            TextSetter.Apply(Me.lblPaymentInfo, InstanceHolder095.Invoke(StringTable2.GetString(295544), Holder045.Apply(ReportContext.ActiveDocument.Current.txtReference), StringTable2.GetString(10647)))
        End If
        ' This runs after both paths, so it replaces the empty string given to txtTaxNumber on the
        ' first path.
        ProtectedSelfHolder040.Apply(Me.txtTaxNumber, DayHolder.Invoke("", SelfHolder042.Invoke(RecordStore.Product.TaxNumber)))
    End Sub

End Class
