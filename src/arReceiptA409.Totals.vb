' Fills the receipt's page footer each time PageFooter1 is formatted, taking figures and labels
' from the invoice form of Support.ReportContext.ActiveDocument and settings from
' Support.RecordStore.Defaults. The handler first tests the text of txtInvoiceNo, and either
' writes empty strings to the totals boxes or reads the form. When the form is issued, it copies
' and reformats the total, discount and taxes, derives the net and the amount in words, and sets
' remarks, payment-method shapes and date. Otherwise the figure boxes get the form's txtBlank
' text. Balance, company name, document label and both footer lines are set after the branch, on
' every call.
Partial Public Class arReceiptA409
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs on every PageFooter1.Format, so each call rewrites the footer controls from the live
    ''' form at that moment. ActiveDocument.InvoiceForm is dereferenced directly, so it must be set
    ''' whenever the report renders.
    ''' </summary>
    Private Sub PopulateInvoiceDetail(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        Dim oEmptyForm, oForm As frmInvoiceDetail
        Dim nDocumentType As Integer
        ' Compares the txtInvoiceNo text with an empty string through SlotHolder106 and tests the
        ' result against a constant-table value; the outcome picks the clearing branch or the
        ' form-reading branch.
        Dim bFlag As Boolean = Support.SlotHolder106.Apply(Support.TextConverter.Invoke(txtInvoiceNo), "", Support.ConstantTable.ReadInt32(215416) <> 0) = Support.ConstantTable.ReadInt32(215420)
        Dim bCheck As Boolean
        If bFlag Then
            oEmptyForm = Support.ReportContext.ActiveDocument.InvoiceForm
            ' Each figure, amount-in-words, footer and remark box receives an empty string;
            ' customer, date, payment and logo controls are not written on this path.
            Support.ProtectedSelfHolder040.Invoke(txtTotal, "")
            Support.ProtectedSelfHolder040.Invoke(txtDiscount, "")
            Support.ProtectedSelfHolder040.Invoke(txtNet, "")
            Support.ProtectedSelfHolder040.Invoke(txtTotal, "")
            Support.ProtectedSelfHolder040.Invoke(txtDiscount, "")
            Support.ProtectedSelfHolder040.Invoke(txtTax1, "")
            Support.ProtectedSelfHolder040.Invoke(txtNet, "")
            Support.ProtectedSelfHolder040.Invoke(txtTax2, "")
            Support.ProtectedSelfHolder040.Invoke(txtAmount, "")
            Support.ProtectedSelfHolder040.Invoke(txtAmountInWords, "")
            Support.ProtectedSelfHolder040.Invoke(txtFooter1, "")
            Support.ProtectedSelfHolder040.Invoke(txtRemarks, "")
            oEmptyForm = Support.InvoiceDetailFormHolder.Form
        Else
            oForm = Support.ReportContext.ActiveDocument.InvoiceForm
            ' Only an issued form yields real figures; an unissued one falls through to the
            ' txtBlank placeholders below.
            bFlag = Support.BoolConverter.Invoke(oForm.IsIssued)
            If bFlag Then
                ' Each figure is parsed to Double from the form's text and reformatted with
                ' StringTable2 entry 9062, so the report boxes hold formatted text rather than the
                ' form's raw input.
                Support.ProtectedSelfHolder040.Invoke(txtTotal, Support.SlotHolder026.Apply(Support.DoubleConverter.Apply(Support.Holder045.Invoke(oForm.txtTotal)), Support.StringTable2.GetString(9062)))
                Support.ProtectedSelfHolder040.Invoke(txtDiscount, Support.SlotHolder026.Apply(Support.DoubleConverter.Apply(Support.Holder045.Invoke(oForm.txtDiscountValue)), Support.StringTable2.GetString(9062)))
                Support.TextSetter.Invoke(lblCustomer, Support.InstanceHolder095.Apply(Support.StringTable2.GetString(295484), Support.Holder045.Invoke(oForm.txtCustomerName), Support.StringTable2.GetString(10647)))
                Support.ProtectedSelfHolder040.Invoke(txtTax1, Support.SlotHolder026.Apply(Support.DoubleConverter.Apply(Support.Holder045.Invoke(oForm.txtTax1)), Support.StringTable2.GetString(9062)))
                Support.ProtectedSelfHolder040.Invoke(txtTax2, Support.SlotHolder026.Apply(Support.DoubleConverter.Apply(Support.Holder045.Invoke(oForm.txtTax2Value)), Support.StringTable2.GetString(9062)))
                ' The document type decides whether tax 2 is subtracted when the net is derived.
                bFlag = Support.ReceiptHolder.Invoke(oForm.cboDocumentType) = Support.ConstantTable.ReadInt32(215424)
                If bFlag Then
                    ' Net is read back from the report boxes just filled, so txtDiscount, txtTax1
                    ' and txtTax2 must be set before this line. Example: total 100, discount 10,
                    ' tax1 5, tax2 3 gives 82 here, and 85 in the other branch, which leaves tax2
                    ' out.
                    Support.ProtectedSelfHolder040.Invoke(txtNet, Support.SlotHolder026.Apply(Support.DoubleConverter.Apply(Support.Holder045.Invoke(oForm.txtTotal)) - Support.DoubleConverter.Apply(Support.TextConverter.Invoke(txtDiscount)) - Support.DoubleConverter.Apply(Support.TextConverter.Invoke(txtTax1)) - Support.DoubleConverter.Apply(Support.TextConverter.Invoke(txtTax2)), Support.StringTable2.GetString(9062)))
                Else
                    Support.ProtectedSelfHolder040.Invoke(txtNet, Support.SlotHolder026.Apply(Support.DoubleConverter.Apply(Support.Holder045.Invoke(oForm.txtTotal)) - Support.DoubleConverter.Apply(Support.TextConverter.Invoke(txtDiscount)) - Support.DoubleConverter.Apply(Support.TextConverter.Invoke(txtTax1)), Support.StringTable2.GetString(9062)))
                End If
                ' The payable amount comes straight from the form's grand total box and is not
                ' derived from the net computed above.
                Support.ProtectedSelfHolder040.Invoke(txtAmount, Support.SlotHolder026.Apply(Support.DoubleConverter.Apply(Support.Holder045.Invoke(oForm._grandTotalTextBox)), Support.StringTable2.GetString(9062)))
                ' The words are produced from txtAmount after it was reformatted, so any rounding
                ' from format 9062 carries into the spelled-out amount; this must stay after the
                ' txtAmount assignment.
                Support.ProtectedSelfHolder040.Invoke(txtAmountInWords, Support.StringDateHelpers.ConvertCharacterSet(Support.AmountToTextConverter.Invoke(Support.DoubleConverter.Apply(Support.TextConverter.Invoke(txtAmount)))))
                bFlag = Support.BoolConverter.Invoke(oForm.chkShowRemarks)
                If bFlag Then
                    ' Remarks are shown only when chkShowRemarks is set; occurrences of
                    ' StringTable2 entry 232 are replaced with an empty string before the text is
                    ' passed on.
                    Support.ProtectedSelfHolder040.Invoke(txtRemarks, Support.DayHolder.Apply("", Support.TextReplacer.Invoke(Support.SelfHolder042.Apply(Support.Holder045.Invoke(oForm._remarkTextBox)), Support.StringTable2.GetString(232), "")))
                Else
                    Support.ProtectedSelfHolder040.Invoke(txtRemarks, "")
                End If
                ' Handles payment-method indexes 0 to 4; any other index writes none of the shapes
                ' or bank fields, so they keep the values from an earlier format pass.
                Select Case Support.ReceiptHolder.Invoke(oForm.cboPaymentMethod)
                    Case 0
                        ' Each case sets all four shpMethod shapes from its own constant-table
                        ' entries, so exactly one case decides their state.
                        Support.SlotHolder053.Invoke(shpMethod1, Support.ConstantTable.ReadInt32(215428) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod2, Support.ConstantTable.ReadInt32(215432) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod3, Support.ConstantTable.ReadInt32(215436) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod4, Support.ConstantTable.ReadInt32(215440) <> 0)
                    Case 1
                        Support.SlotHolder053.Invoke(shpMethod1, Support.ConstantTable.ReadInt32(215444) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod2, Support.ConstantTable.ReadInt32(215448) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod3, Support.ConstantTable.ReadInt32(215452) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod4, Support.ConstantTable.ReadInt32(215456) <> 0)
                    Case 2
                        Support.SlotHolder053.Invoke(shpMethod1, Support.ConstantTable.ReadInt32(215460) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod2, Support.ConstantTable.ReadInt32(215464) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod3, Support.ConstantTable.ReadInt32(215468) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod4, Support.ConstantTable.ReadInt32(215472) <> 0)
                        ' Only cases 2, 3 and 4 copy bank and account and set the two labels;
                        ' cases 0 and 1 leave txtBank, txtAccount, lblBank and lblAccount as they
                        ' were.
                        Support.ProtectedSelfHolder040.Invoke(txtBank, Support.LateBoundTextReader.Invoke(oForm.cboBank))
                        Support.ProtectedSelfHolder040.Invoke(txtAccount, Support.Holder045.Invoke(oForm.txtAccount))
                        Support.Holder009.Invoke(lblBank, Support.ConstantTable.ReadInt32(215476) <> 0)
                        Support.Holder009.Invoke(lblAccount, Support.ConstantTable.ReadInt32(215480) <> 0)
                    Case 3
                        Support.SlotHolder053.Invoke(shpMethod1, Support.ConstantTable.ReadInt32(215484) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod2, Support.ConstantTable.ReadInt32(215488) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod3, Support.ConstantTable.ReadInt32(215492) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod4, Support.ConstantTable.ReadInt32(215496) <> 0)
                        Support.ProtectedSelfHolder040.Invoke(txtBank, Support.LateBoundTextReader.Invoke(oForm.cboBank))
                        Support.ProtectedSelfHolder040.Invoke(txtAccount, Support.Holder045.Invoke(oForm.txtAccount))
                        Support.Holder009.Invoke(lblBank, Support.ConstantTable.ReadInt32(215500) <> 0)
                        Support.Holder009.Invoke(lblAccount, Support.ConstantTable.ReadInt32(215504) <> 0)
                    Case 4
                        Support.SlotHolder053.Invoke(shpMethod1, Support.ConstantTable.ReadInt32(215508) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod2, Support.ConstantTable.ReadInt32(215512) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod3, Support.ConstantTable.ReadInt32(215516) <> 0)
                        Support.SlotHolder053.Invoke(shpMethod4, Support.ConstantTable.ReadInt32(215520) <> 0)
                        Support.ProtectedSelfHolder040.Invoke(txtBank, Support.LateBoundTextReader.Invoke(oForm.cboBank))
                        Support.ProtectedSelfHolder040.Invoke(txtAccount, Support.Holder045.Invoke(oForm.txtAccount))
                        Support.Holder009.Invoke(lblBank, Support.ConstantTable.ReadInt32(215524) <> 0)
                        Support.Holder009.Invoke(lblAccount, Support.ConstantTable.ReadInt32(215528) <> 0)
                End Select
                Support.ProtectedSelfHolder040.Invoke(txtDate, Support.Holder045.Invoke(oForm._dateInvoicePicker))
            Else
                ' An unissued form shows whatever txtBlank holds in every figure box, while the
                ' customer label is still built the same way as for an issued form.
                Support.ProtectedSelfHolder040.Invoke(txtTotal, Support.Holder045.Invoke(oForm.txtBlank))
                Support.ProtectedSelfHolder040.Invoke(txtDiscount, Support.Holder045.Invoke(oForm.txtBlank))
                Support.TextSetter.Invoke(lblCustomer, Support.InstanceHolder095.Apply(Support.StringTable2.GetString(295484), Support.Holder045.Invoke(oForm.txtCustomerName), Support.StringTable2.GetString(10647)))
                Support.ProtectedSelfHolder040.Invoke(txtTax1, Support.Holder045.Invoke(oForm.txtBlank))
                Support.ProtectedSelfHolder040.Invoke(txtTax2, Support.Holder045.Invoke(oForm.txtBlank))
                Support.ProtectedSelfHolder040.Invoke(txtNet, Support.Holder045.Invoke(oForm.txtBlank))
                Support.ProtectedSelfHolder040.Invoke(txtAmount, Support.Holder045.Invoke(oForm.txtBlank))
                ' The amount in words is not derived here because no amount was copied.
                Support.ProtectedSelfHolder040.Invoke(txtAmountInWords, "")
            End If
            ' Logo handling happens only on the form-reading branch; the clearing branch leaves
            ' picLogo untouched.
            bFlag = Support.RecordStore.Defaults.ShowLogo
            If bFlag Then
                ' The logo location is built from DatabaseModule.MessageText and LogoFile, checked
                ' through SlotHolder115, and the same combined value is then used to load the
                ' picture.
                bCheck = Support.SlotHolder115.Apply(Support.DayHolder.Apply(Support.DatabaseModule.MessageText, Support.RecordStore.Defaults.LogoFile))
                If bCheck Then
                    Support.InstanceHolder113.Invoke(picLogo, Support.SelfHolder013.Apply(Support.DayHolder.Apply(Support.DatabaseModule.MessageText, Support.RecordStore.Defaults.LogoFile)))
                    Support.Holder009.Invoke(picLogo, Support.ConstantTable.ReadInt32(215532) <> 0)
                Else
                    Support.Holder009.Invoke(picLogo, Support.ConstantTable.ReadInt32(215536) <> 0)
                End If
            Else
                Support.Holder009.Invoke(picLogo, Support.ConstantTable.ReadInt32(215540) <> 0)
            End If
            ' picStamp is set on every pass through this branch, whatever the logo outcome.
            Support.Holder009.Invoke(picStamp, Support.ConstantTable.ReadInt32(215544) <> 0)
            bCheck = Support.RecordStore.Defaults.ShowHeaderNote
            If bCheck Then
                ' The comparison result is turned into 1 or 0 and then tested against another
                ' constant, so the header note appears only when the HeaderNote check yields the
                ' expected value.
                bFlag = If(Support.SlotHolder106.Apply(Support.SelfHolder042.Apply(Support.RecordStore.Defaults.HeaderNote), "", Support.ConstantTable.ReadInt32(215548) <> 0) = Support.ConstantTable.ReadInt32(215552), 1, 0) = Support.ConstantTable.ReadInt32(215556)
                If bFlag Then
                    Support.TextSetter.Invoke(lblHeaderNote, Support.InstanceHolder095.Apply(Support.StringTable2.GetString(303845), Support.RecordStore.Defaults.HeaderNote, Support.StringTable2.GetString(24774)))
                    ' Applies a value built from StringTable2 entry 295511 and a Single constant,
                    ' the same call used for lblBalance further down.
                    Support.Holder0452.Invoke(lblHeaderNote, Support.SharedHolder015.Apply(Support.StringTable2.GetString(295511), Support.ConstantTable.ReadSingle(215560)))
                End If
            End If
            oForm = Support.InvoiceDetailFormHolder.Form
        End If
        ' Everything from here runs for both branches and reads the live form directly, because
        ' oForm is assigned only in the form-reading branch.
        bCheck = Support.BoolConverter.Invoke(Support.ReportContext.ActiveDocument.InvoiceForm.chkShowBalance)
        If bCheck Then
            ' The balance text comes from txtBalance through InstanceHolder115 and is formatted
            ' with StringTable2 entry 22572, a different format from the totals.
            Support.TextSetter.Invoke(lblBalance, Support.SlotHolder026.Apply(Support.InstanceHolder115.Invoke(Support.ReportContext.ActiveDocument.InvoiceForm.txtBalance), Support.StringTable2.GetString(22572)))
            Support.Holder0452.Invoke(lblBalance, Support.SharedHolder015.Apply(Support.StringTable2.GetString(295511), Support.ConstantTable.ReadSingle(215564)))
        End If
        Support.TextSetter.Invoke(lblCompanyName, Support.DayHolder.Apply("", Support.RecordStore.Defaults.CompanyName))
        ' The document type is read again from the live form for the same reason: oForm may never
        ' have been set.
        nDocumentType = Support.ReceiptHolder.Invoke(Support.ReportContext.ActiveDocument.InvoiceForm.cboDocumentType)
        ' The type selects the label prefix, 323279 or 295544, placed before the document number.
        bCheck = nDocumentType = Support.ConstantTable.ReadInt32(215568)
        If bCheck Then
            Support.TextSetter.Invoke(lblDocument, Support.InstanceHolder095.Apply(Support.StringTable2.GetString(323279), Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.InvoiceForm.txtDocumentNo), Support.StringTable2.GetString(10647)))
        Else
            Support.TextSetter.Invoke(lblDocument, Support.InstanceHolder095.Apply(Support.StringTable2.GetString(295544), Support.Holder045.Invoke(Support.ReportContext.ActiveDocument.InvoiceForm.txtDocumentNo), Support.StringTable2.GetString(10647)))
        End If
        Support.ProtectedSelfHolder040.Invoke(txtFooter1, Support.DayHolder.Apply("", Support.SelfHolder042.Apply(Support.RecordStore.Defaults.FooterLine1)))
        ' When the FooterLine2 check fails, the second footer repeats FooterLine1 instead of
        ' staying empty.
        bCheck = If(Support.SlotHolder106.Apply(Support.RecordStore.Defaults.FooterLine2, "", Support.ConstantTable.ReadInt32(215572) <> 0) = Support.ConstantTable.ReadInt32(215576), 1, 0) = Support.ConstantTable.ReadInt32(215580)
        If bCheck Then
            Support.ProtectedSelfHolder040.Invoke(txtFooter2, Support.DayHolder.Apply("", Support.SelfHolder042.Apply(Support.RecordStore.Defaults.FooterLine2)))
        Else
            Support.ProtectedSelfHolder040.Invoke(txtFooter2, Support.DayHolder.Apply("", Support.SelfHolder042.Apply(Support.RecordStore.Defaults.FooterLine1)))
        End If
    End Sub
End Class
