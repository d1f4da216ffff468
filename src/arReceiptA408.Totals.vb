Partial Public Class arReceiptA408
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Methods/Sub/Functions"

    ''' <summary>
    ''' Fills the receipt's footer each time PageFooter1 is formatted. All values come from the
    ''' active document's current invoice form and the stored defaults. One branch blanks the amount
    ''' fields. The other branch prints either real figures or the form's mask text, then sets the
    ''' cheque number, logo and header and footer notes. After either branch, the company name,
    ''' received-from and customer labels and the remarks are written, so those appear on every
    ''' receipt.
    ''' </summary>
    Private Sub OnPageFooterFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format

        Dim rptFrmInvoice, rptFrmPayment As frmInvoiceDetail
        ' Holds the receipt type, which is read again after the branch so the received-from label
        ' can pick its prefix.
        Dim ARDetailFuncID As Integer
        ' When the invoice-number check matches the stored value, every amount field is blanked
        ' and no settings are read.
        Dim bCheck As Boolean = Support.SlotHolder106.Execute(Support.TextConverter.Invoke(Me.txtInvoiceNo), "", Support.ResourceReader.ReadInt32(211428) <> 0) = Support.ResourceReader.ReadInt32(211432)
        ' Reused for several unrelated yes/no tests below; each use overwrites the previous one.
        Dim bResult As Boolean

        ' On this path the logo and the header and footer note labels are not touched at all.
        If bCheck Then
            rptFrmInvoice = Support.ReportContext.ActiveDocument.CurrentInvoiceForm
            Support.ProtectedSelfHolder040.Invoke(Me.txtTotalAmount, "")
            Support.ProtectedSelfHolder040.Invoke(Me.txtDiscount, "")
            Support.ProtectedSelfHolder040.Invoke(Me.txtBalance, "")
            Support.ProtectedSelfHolder040.Invoke(Me.txtTotalAmount, "")
            Support.ProtectedSelfHolder040.Invoke(Me.txtDiscount, "")
            Support.ProtectedSelfHolder040.Invoke(Me.txtAdvance, "")
            Support.ProtectedSelfHolder040.Invoke(Me.txtBalance, "")
            Support.ProtectedSelfHolder040.Invoke(Me.txtDeduction, "")
            Support.ProtectedSelfHolder040.Invoke(Me.txtAmountReceived, "")
            Support.ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, "")
            ' Remarks are cleared here but always refilled after the branch.
            Support.ProtectedSelfHolder040.Invoke(Me.txtRemarks, "")
            Support.ProtectedSelfHolder040.Invoke(Me.txtChequeNo, "")
            rptFrmInvoice = Support.InvoiceDetailFormHolder.Form

        Else
            ' This one form supplies every figure, flag and mask text used in this branch.
            rptFrmPayment = Support.ReportContext.ActiveDocument.CurrentInvoiceForm
            ' This checkbox decides whether real amounts or the mask text are printed.
            bCheck = Support.BoolConverter.Invoke(rptFrmPayment.chkPrintAmounts)
            If bCheck Then
                ' Each printed amount is read from the form's text box, converted to Double and
                ' passed with the same string-table format entry, so all amount fields share one
                ' format.
                Support.ProtectedSelfHolder040.Invoke(Me.txtTotalAmount, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(rptFrmPayment.txtTotalAmount)), Support.StringTable2.GetString(9062)))
                Support.ProtectedSelfHolder040.Invoke(Me.txtDiscount, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(rptFrmPayment.txtDiscountAmount)), Support.StringTable2.GetString(9062)))
                ' The receipt number prints in both branches, so it is never masked.
                Support.TextSetter.Invoke(Me.lblReceiptNo, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(295484), Support.Holder045.Invoke(rptFrmPayment.txtReceiptNo), Support.StringTable2.GetString(10647)))
                Support.ProtectedSelfHolder040.Invoke(Me.txtAdvance, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(rptFrmPayment.txtAdvance)), Support.StringTable2.GetString(9062)))
                Support.ProtectedSelfHolder040.Invoke(Me.txtDeduction, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(rptFrmPayment.txtOtherDeduction)), Support.StringTable2.GetString(9062)))
                ' Receipt type decides whether other deductions lower the balance.
                bCheck = Support.ReceiptHolder.Invoke(rptFrmPayment.cboReceiptType) = Support.ResourceReader.ReadInt32(211436)
                If bCheck Then
                    ' The balance uses this report's own discount, advance and deduction fields
                    ' rather than the form's, so those fields must be filled above before this
                    ' line runs. Example: total 1000, discount 100, advance 150 and deduction 50
                    ' give 1000 - 100 - 150 - 50 = 700.
                    Support.ProtectedSelfHolder040.Invoke(Me.txtBalance, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(rptFrmPayment.txtTotalAmount)) - Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.txtDiscount)) - Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.txtAdvance)) - Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.txtDeduction)), Support.StringTable2.GetString(9062)))
                Else
                    ' For other receipt types the deduction is not subtracted, so the same example
                    ' gives 750.
                    Support.ProtectedSelfHolder040.Invoke(Me.txtBalance, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(rptFrmPayment.txtTotalAmount)) - Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.txtDiscount)) - Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.txtAdvance)), Support.StringTable2.GetString(9062)))
                End If
                Support.ProtectedSelfHolder040.Invoke(Me.txtAmountReceived, Support.SlotHolder026.Execute(Support.DoubleConverter.Execute(Support.Holder045.Invoke(rptFrmPayment.txtAmountReceived)), Support.StringTable2.GetString(9062)))
                ' The words are derived by re-reading the received amount written on the line
                ' before, so these two lines must keep their order. The converted text then goes
                ' through a character-set conversion.
                Support.ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, Support.StringDateHelpers.ConvertCharacterSet(Support.AmountToTextConverter.Invoke(Support.DoubleConverter.Execute(Support.TextConverter.Invoke(Me.txtAmountReceived)))))
            Else
                ' On the masked path every amount field gets the same mask text from the form, and
                ' no arithmetic is done.
                Support.ProtectedSelfHolder040.Invoke(Me.txtTotalAmount, Support.Holder045.Invoke(rptFrmPayment.txtMaskText))
                Support.ProtectedSelfHolder040.Invoke(Me.txtDiscount, Support.Holder045.Invoke(rptFrmPayment.txtMaskText))
                Support.TextSetter.Invoke(Me.lblReceiptNo, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(295484), Support.Holder045.Invoke(rptFrmPayment.txtReceiptNo), Support.StringTable2.GetString(10647)))
                Support.ProtectedSelfHolder040.Invoke(Me.txtAdvance, Support.Holder045.Invoke(rptFrmPayment.txtMaskText))
                Support.ProtectedSelfHolder040.Invoke(Me.txtDeduction, Support.Holder045.Invoke(rptFrmPayment.txtMaskText))
                Support.ProtectedSelfHolder040.Invoke(Me.txtBalance, Support.Holder045.Invoke(rptFrmPayment.txtMaskText))
                Support.ProtectedSelfHolder040.Invoke(Me.txtAmountReceived, Support.Holder045.Invoke(rptFrmPayment.txtMaskText))
                ' Words are blanked rather than masked, so a hidden amount is not revealed in
                ' words.
                Support.ProtectedSelfHolder040.Invoke(Me.txtAmountInWords, "")
            End If

            bCheck = Support.BoolConverter.Invoke(rptFrmPayment.chkByCheque)
            If bCheck Then
                ' The cheque number prints only for cheque payments; otherwise it is cleared below
                ' so no earlier value stays on the receipt.
                Support.ProtectedSelfHolder040.Invoke(Me.txtChequeNo, Support.DayHolder.Execute("", Support.TextReplacer.Invoke(Support.SelfHolder042.Execute(Support.Holder045.Invoke(rptFrmPayment._bankRefTextBox)), Support.StringTable2.GetString(232), "")))
            Else
                Support.ProtectedSelfHolder040.Invoke(Me.txtChequeNo, "")
            End If

            ' Each of the three logo outcomes sets picLogo's flag from its own stored resource
            ' value, so the three cases can differ.
            bCheck = Support.RecordStore.Defaults.PrintLogo
            If bCheck Then
                ' The picture is loaded only when the check on the combined logo path succeeds;
                ' otherwise only the picture's flag is set.
                bResult = Support.SlotHolder115.Execute(Support.DayHolder.Execute(Support.DatabaseModule.MessageText, Support.RecordStore.Defaults.LogoFileName))
                If bResult Then
                    ' The combined path is built again from DatabaseModule.MessageText and the
                    ' logo file name, this time to load the picture into picLogo.
                    Support.InstanceHolder113.Invoke(Me.picLogo, Support.SelfHolder013.Execute(Support.DayHolder.Execute(Support.DatabaseModule.MessageText, Support.RecordStore.Defaults.LogoFileName)))
                    Support.Holder009.Invoke(Me.picLogo, Support.ResourceReader.ReadInt32(211440) <> 0)
                Else
                    Support.Holder009.Invoke(Me.picLogo, Support.ResourceReader.ReadInt32(211444) <> 0)
                End If
            Else
                Support.Holder009.Invoke(Me.picLogo, Support.ResourceReader.ReadInt32(211448) <> 0)
            End If

            bResult = Support.RecordStore.Defaults.PrintHeaderNote
            If bResult Then
                ' The note text and font are applied only when the note passes this check;
                ' otherwise the label keeps its design-time content.
                bCheck = If(Support.SlotHolder106.Execute(Support.SelfHolder042.Execute(Support.RecordStore.Defaults.HeaderNote), "", Support.ResourceReader.ReadInt32(211452) <> 0) = Support.ResourceReader.ReadInt32(211456), 1, 0) = Support.ResourceReader.ReadInt32(211460)
                If bCheck Then
                    ' The header note is wrapped between two string-table entries that are shared
                    ' with the footer note.
                    Support.TextSetter.Invoke(Me.lblHeaderNote, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(303845), Support.RecordStore.Defaults.HeaderNote, Support.StringTable2.GetString(24774)))
                    ' The header and footer notes use the same font-name entry but separate stored
                    ' sizes.
                    Support.Holder0452.Invoke(Me.lblHeaderNote, Support.SharedHolder015.Execute(Support.StringTable2.GetString(295511), Support.ResourceReader.ReadSingle(211464)))
                End If
            End If

            bResult = Support.RecordStore.Defaults.PrintFooterNote
            If bResult Then
                ' Unlike the header note, the footer note is written whenever PrintFooterNote is
                ' set, with no check on its text.
                Support.TextSetter.Invoke(Me.lblFooterNote, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(303845), Support.RecordStore.Defaults.FooterNote, Support.StringTable2.GetString(24774)))
                Support.Holder0452.Invoke(Me.lblFooterNote, Support.SharedHolder015.Execute(Support.StringTable2.GetString(295511), Support.ResourceReader.ReadSingle(211468)))
            End If

            rptFrmPayment = Support.InvoiceDetailFormHolder.Form
        End If

        ' The company name is written on every path, including the one where the amounts were
        ' blanked.
        Support.TextSetter.Invoke(Me.lblCompanyName, Support.DayHolder.Execute("", Support.RecordStore.Defaults.CompanyName))
        ' Receipt type is read again from the current form, so this part also runs when the
        ' amounts were blanked.
        ARDetailFuncID = Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.CurrentInvoiceForm.cboReceiptType)
        bResult = ARDetailFuncID = Support.ResourceReader.ReadInt32(211472)
        ' The two received-from texts differ only in their prefix; both use the form's customer
        ' name and the same suffix.
        If bResult Then
            Support.TextSetter.Invoke(Me.lblReceivedFrom, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(323279), Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.CurrentInvoiceForm.txtCustomerName), Support.StringTable2.GetString(10647)))
        Else
            Support.TextSetter.Invoke(Me.lblReceivedFrom, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(295544), Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.CurrentInvoiceForm.txtCustomerName), Support.StringTable2.GetString(10647)))
        End If
        ' Remarks come from the stored defaults, not the form, and replace the blank written on
        ' the first path.
        Support.ProtectedSelfHolder040.Invoke(Me.txtRemarks, Support.DayHolder.Execute("", Support.SelfHolder042.Execute(Support.RecordStore.Defaults.ReceiptRemarks)))
        ' The customer-name label repeats the form's customer name with its own prefix and the
        ' suffix shared with the receipt-number and received-from labels.
        Support.TextSetter.Invoke(Me.lblCustomerName, Support.InstanceHolder095.Execute(Support.StringTable2.GetString(326240), Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.CurrentInvoiceForm.txtCustomerName), Support.StringTable2.GetString(10647)))

    End Sub

#End Region

End Class
