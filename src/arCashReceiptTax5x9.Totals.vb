' Fills the totals and labels of a cash receipt report when the report starts, by reading the
' active document's CashDetail form and the product settings in RecordStore.Product. A single gate
' on txtReceiptNo picks one of two paths: either the amount fields are all blanked, or each one is
' copied from the form and the net amount is derived from them. Both paths then meet to set the
' citizen name and the reference. The payment-type index on the form then chooses flags for four
' labels, decides whether copies and remarks are shown, and sets flags on the fee and principal
' fields.
Option Strict Off
Option Explicit On

Imports Support

Partial Public Class arCashReceiptTax5x9
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on the ReportStart event, so every field is set before any section is rendered.
    ''' Settings that come from resources are always read as integers and turned into booleans with
    ''' &lt;&gt; 0.
    ''' </summary>
    Private Sub OnReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' All three locals are loaded from ReportContext.ActiveDocument.CashDetail, so they all
        ' read the same form instance.
        Dim firstForm, detailForm, currentForm As frmCashDetail
        ' blnResult is true only when SlotHolder106's result for the receipt-number text equals a
        ' resource integer. The variable is then reused for the later yes/no settings.
        Dim blnResult As Boolean = SlotHolder106.Invoke(TextConverter.Apply(txtReceiptNo), "", ResourceReader.ReadInt32(149904) <> 0) = ResourceReader.ReadInt32(149908)
        Dim blnCheck As Boolean
        ' On this path every amount, word and comment field gets an empty string, and none of them
        ' is read back from the form.
        If blnResult Then
            firstForm = ReportContext.ActiveDocument.CashDetail
            ProtectedSelfHolder040.Apply(txtAmount, "")
            ProtectedSelfHolder040.Apply(txtTax, "")
            ProtectedSelfHolder040.Apply(txtNetAmount, "")
            ProtectedSelfHolder040.Apply(txtAmount, "")
            ProtectedSelfHolder040.Apply(txtTax, "")
            ProtectedSelfHolder040.Apply(txtFee, "")
            ProtectedSelfHolder040.Apply(txtNetAmount, "")
            ProtectedSelfHolder040.Apply(txtDiscount, "")
            ProtectedSelfHolder040.Apply(txtTotal, "")
            ProtectedSelfHolder040.Apply(txtAmountInWords, "")
            ProtectedSelfHolder040.Apply(txtComment, "")
            firstForm = CashDetailFormHolder.Form
        Else
            detailForm = ReportContext.ActiveDocument.CashDetail
            ' Each money field is parsed from the form with DoubleConverter and formatted by
            ' SlotHolder026 using table string 9062. Tax, fee and discount must be written before
            ' the net amount, because the net amount reads them back from these report fields.
            ProtectedSelfHolder040.Apply(txtAmount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtAmount)), StringTable2.GetString(9062)))
            ProtectedSelfHolder040.Apply(txtTax, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtTaxAmount)), StringTable2.GetString(9062)))
            TextSetter.Apply(lblCustomer, InstanceHolder095.Invoke(StringTable2.GetString(295484), Holder045.Apply(detailForm.txtCustomerName), StringTable2.GetString(10647)))
            ProtectedSelfHolder040.Apply(txtFee, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtFee)), StringTable2.GetString(9062)))
            ProtectedSelfHolder040.Apply(txtDiscount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtDiscount)), StringTable2.GetString(9062)))
            ' The discount is taken off the net amount only when ReceiptMode equals a resource
            ' integer. For example, with amount 100, tax 5, fee 2 and discount 3, that mode gives
            ' 90 and any other mode gives 93.
            blnResult = RecordStore.Product.ReceiptMode = ResourceReader.ReadInt32(149912)
            If blnResult Then
                ProtectedSelfHolder040.Apply(txtNetAmount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtAmount)) - DoubleConverter.Invoke(TextConverter.Apply(txtTax)) - DoubleConverter.Invoke(TextConverter.Apply(txtFee)) - DoubleConverter.Invoke(TextConverter.Apply(txtDiscount)), StringTable2.GetString(9062)))
            Else
                ProtectedSelfHolder040.Apply(txtNetAmount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtAmount)) - DoubleConverter.Invoke(TextConverter.Apply(txtTax)) - DoubleConverter.Invoke(TextConverter.Apply(txtFee)), StringTable2.GetString(9062)))
            End If
            ProtectedSelfHolder040.Apply(txtTotal, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Apply(detailForm.txtTotal)), StringTable2.GetString(9062)))
            ' The words are built from the formatted txtTotal written just above, so this line
            ' must stay after it.
            ProtectedSelfHolder040.Apply(txtAmountInWords, StringDateHelpers.ConvertCharacterSet(AmountToTextConverter.Invoke(DoubleConverter.Invoke(TextConverter.Apply(txtTotal)))))
            blnResult = BoolConverter.Apply(detailForm.chkShowComment)
            If blnResult Then
                ' The form's comment is used only when its show-comment box is ticked. Table
                ' string 232 is first removed by TextReplacer, and the result then passes through
                ' SelfHolder042 and DayHolder. An unticked box clears the field.
                ProtectedSelfHolder040.Apply(txtComment, DayHolder.Invoke("", SelfHolder042.Apply(TextReplacer.Invoke(Holder045.Apply(detailForm.txtComment), StringTable2.GetString(232), ""))))
            Else
                ProtectedSelfHolder040.Apply(txtComment, "")
            End If
            ' These four label flags apply only on this path. The Select below sets all four again
            ' for payment types 0 to 4, so these values last only for other types.
            SlotHolder053.Apply(lblTaxCharged, ResourceReader.ReadInt32(149916) <> 0)
            SlotHolder053.Apply(lblPrepayments, ResourceReader.ReadInt32(149920) <> 0)
            SlotHolder053.Apply(lblPayments, ResourceReader.ReadInt32(149924) <> 0)
            SlotHolder053.Apply(lblNonLienedPayments, ResourceReader.ReadInt32(149928) <> 0)
            ' Remarks are cleared here and filled later only when the payment type is above a
            ' resource threshold.
            ProtectedSelfHolder040.Apply(txtRemarks, "")
            blnResult = BoolConverter.Apply(detailForm.chkShowComment)
            If blnResult Then
                ProtectedSelfHolder040.Apply(txtComment, DayHolder.Invoke("", SelfHolder042.Apply(TextReplacer.Invoke(Holder045.Apply(detailForm.txtComment), StringTable2.GetString(232), ""))))
            Else
                ProtectedSelfHolder040.Apply(txtComment, "")
            End If
            ' When book pages are shown, SlotHolder115 checks the MessageText combined with
            ' BookPageTag. If the check passes, the same combined text fills txtBookPage. Each of
            ' the three outcomes passes its own resource flag to Holder009.
            blnResult = RecordStore.Product.ShowBookPage
            If blnResult Then
                blnCheck = SlotHolder115.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.BookPageTag))
                If blnCheck Then
                    InstanceHolder113.Apply(txtBookPage, SelfHolder013.Invoke(DayHolder.Invoke(DatabaseModule.MessageText, RecordStore.Product.BookPageTag)))
                    Holder009.Apply(txtBookPage, ResourceReader.ReadInt32(149932) <> 0)
                Else
                    Holder009.Apply(txtBookPage, ResourceReader.ReadInt32(149936) <> 0)
                End If
            Else
                Holder009.Apply(txtBookPage, ResourceReader.ReadInt32(149940) <> 0)
            End If
            ' The transaction number is formatted with table string 22572 and given a Holder0452
            ' setting built from string 295511 and a resource single. If ShowTransNumber is off,
            ' txtTransNumber is left untouched.
            blnCheck = RecordStore.Product.ShowTransNumber
            If blnCheck Then
                TextSetter.Apply(txtTransNumber, SlotHolder026.Invoke(InstanceHolder115.Apply(ReportContext.ActiveDocument.CashDetail.txtTransNumber), StringTable2.GetString(22572)))
                Holder0452.Apply(txtTransNumber, SharedHolder015.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(149944)))
            End If
            detailForm = CashDetailFormHolder.Form
        End If
        ' Runs on both paths: the citizen name is placed between table strings 295544 and 10647,
        ' the same pattern used for lblCustomer.
        TextSetter.Apply(lblCitizenName, InstanceHolder095.Invoke(StringTable2.GetString(295544), Holder045.Apply(ReportContext.ActiveDocument.CashDetail.txtCitizenName), StringTable2.GetString(10647)))
        blnCheck = ReceiptHolder.Apply(ReportContext.ActiveDocument.CashDetail.cboPaymentType) > ResourceReader.ReadInt32(149948)
        If blnCheck Then TextSetter.Apply(txtReference, SlotHolder026.Invoke(InstanceHolder115.Apply(ReportContext.ActiveDocument.CashDetail.txtTransNumber), StringTable2.GetString(22572)))
        Holder0452.Apply(txtReference, SharedHolder015.Invoke(StringTable2.GetString(295511), ResourceReader.ReadSingle(149952)))
        currentForm = ReportContext.ActiveDocument.CashDetail
        ' Each of the cases 0 to 4 sets all four label flags. Cases 2 to 4 also copy the copies
        ' label and text from the form and set flags on lblFees and lblPrincipal. Any other index
        ' leaves these fields as they already were.
        Select Case ReceiptHolder.Apply(currentForm.cboPaymentType)
            Case 0
                SlotHolder053.Apply(lblTaxCharged, ResourceReader.ReadInt32(149956) <> 0)
                SlotHolder053.Apply(lblPrepayments, ResourceReader.ReadInt32(149960) <> 0)
                SlotHolder053.Apply(lblPayments, ResourceReader.ReadInt32(149964) <> 0)
                SlotHolder053.Apply(lblNonLienedPayments, ResourceReader.ReadInt32(149968) <> 0)
            Case 1
                SlotHolder053.Apply(lblTaxCharged, ResourceReader.ReadInt32(149972) <> 0)
                SlotHolder053.Apply(lblPrepayments, ResourceReader.ReadInt32(149976) <> 0)
                SlotHolder053.Apply(lblPayments, ResourceReader.ReadInt32(149980) <> 0)
                SlotHolder053.Apply(lblNonLienedPayments, ResourceReader.ReadInt32(149984) <> 0)
            Case 2
                SlotHolder053.Apply(lblTaxCharged, ResourceReader.ReadInt32(149988) <> 0)
                SlotHolder053.Apply(lblPrepayments, ResourceReader.ReadInt32(149992) <> 0)
                SlotHolder053.Apply(lblPayments, ResourceReader.ReadInt32(149996) <> 0)
                SlotHolder053.Apply(lblNonLienedPayments, ResourceReader.ReadInt32(150000) <> 0)
                ProtectedSelfHolder040.Apply(lblCopies, LateBoundTextReader.Invoke(currentForm.lblCopies))
                ProtectedSelfHolder040.Apply(txtCopies, Holder045.Apply(currentForm.txtCopies))
                Holder009.Apply(lblFees, ResourceReader.ReadInt32(150004) <> 0)
                Holder009.Apply(lblPrincipal, ResourceReader.ReadInt32(150008) <> 0)
            Case 3
                SlotHolder053.Apply(lblTaxCharged, ResourceReader.ReadInt32(150012) <> 0)
                SlotHolder053.Apply(lblPrepayments, ResourceReader.ReadInt32(150016) <> 0)
                SlotHolder053.Apply(lblPayments, ResourceReader.ReadInt32(150020) <> 0)
                SlotHolder053.Apply(lblNonLienedPayments, ResourceReader.ReadInt32(150024) <> 0)
                ProtectedSelfHolder040.Apply(lblCopies, LateBoundTextReader.Invoke(currentForm.lblCopies))
                ProtectedSelfHolder040.Apply(txtCopies, Holder045.Apply(currentForm.txtCopies))
                Holder009.Apply(lblFees, ResourceReader.ReadInt32(150028) <> 0)
                Holder009.Apply(lblPrincipal, ResourceReader.ReadInt32(150032) <> 0)
            Case 4
                SlotHolder053.Apply(lblTaxCharged, ResourceReader.ReadInt32(150036) <> 0)
                SlotHolder053.Apply(lblPrepayments, ResourceReader.ReadInt32(150040) <> 0)
                SlotHolder053.Apply(lblPayments, ResourceReader.ReadInt32(150044) <> 0)
                SlotHolder053.Apply(lblNonLienedPayments, ResourceReader.ReadInt32(150048) <> 0)
                ProtectedSelfHolder040.Apply(lblCopies, LateBoundTextReader.Invoke(currentForm.lblCopies))
                ProtectedSelfHolder040.Apply(txtCopies, Holder045.Apply(currentForm.txtCopies))
                Holder009.Apply(lblFees, ResourceReader.ReadInt32(150052) <> 0)
                Holder009.Apply(lblPrincipal, ResourceReader.ReadInt32(150056) <> 0)
        End Select
        ' Remarks are copied from the form only past a second resource threshold; otherwise they
        ' keep the value set earlier, which is empty on the detail path.
        blnCheck = ReceiptHolder.Apply(ReportContext.ActiveDocument.CashDetail.cboPaymentType) > ResourceReader.ReadInt32(150060)
        If blnCheck Then ProtectedSelfHolder040.Apply(txtRemarks, Holder045.Apply(currentForm.txtRemarks))
        currentForm = CashDetailFormHolder.Form
    End Sub
End Class
