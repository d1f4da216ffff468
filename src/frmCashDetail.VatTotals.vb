' Recomputes the cash detail totals for the items grid dgvItems. One pass over the rows sums the
' gross amounts and writes each row's discounted amount back into the grid, using per-item amounts
' or proportional discounts as chkItemDiscount decides. The sums then fill the gross, discount and
' cash discount boxes. The integer from ReceiptHolder for cmbVatType then picks one of four ways
' to set the VAT box, the net box and lblNetAmount. Many later steps read back text just written
' into a box, so the order of the writes matters.
Imports Support

Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtItemCount As TextBox
    Friend WithEvents chkItemDiscount As CheckBox
    Friend WithEvents txtGrossAmount As TextBox
    Friend WithEvents txtDiscountAmount As TextBox
    Friend WithEvents txtCashDiscountPercent As TextBox
    Friend WithEvents txtCashDiscountAmount As TextBox
    Friend WithEvents cmbVatType As ComboBox
    Friend WithEvents txtVatAmount As TextBox
    Friend WithEvents txtNetAmount As TextBox
    Friend WithEvents lblNetAmount As Label
    Friend WithEvents txtVatPercent As TextBox

    ''' <summary>
    ''' Returns nothing. Its results land in the grid's rows and in txtItemCount, txtGrossAmount,
    ''' txtDiscountAmount, txtCashDiscountAmount, txtVatAmount, txtNetAmount and lblNetAmount.
    ''' </summary>
    Private Sub CalculateCashDetail()

        ' Each accumulator starts from a ResourceReader value rather than a literal, so every sum
        ' begins from that stored figure.
        Dim iLoop As Integer = ResourceReader.ReadInt32(11192)
        Dim dItemDiscountTotal, dDiscountTotal As Double
        Dim dNetPayableAmount As Double = ResourceReader.ReadDouble(11196)
        dItemDiscountTotal = ResourceReader.ReadDouble(11204)
        dDiscountTotal = ResourceReader.ReadDouble(11212)
        Dim dGrossTotal As Double = ResourceReader.ReadDouble(11220)

        ' The item count comes from a ResourceReader value, not from counting grid rows.
        SlotHolder075.Invoke(txtItemCount, SelfHolder007.Invoke(ResourceReader.ReadInt32(11228)))

        Dim dOriginalAmount, dDiscountAmount, dBaseAmount, dVatPercent, dInclusiveAmount, dVatFactor As Double
        Dim bFlag As Boolean

        ' The start index, the offset taken from the row count and the step are all ResourceReader
        ' values. Each cell is reached through the same NoddyHolder, InstanceHolder134 and
        ' InstanceHolder104 chain, with a column index read per value.
        For iLoop = ResourceReader.ReadInt32(11232) To GridRowCountReader.Invoke(Holder41.Invoke(dgvItems)) - ResourceReader.ReadInt32(11236) Step ResourceReader.ReadInt32(11280)
            ' A row's original amount is the product of two of its cells, and it is added to
            ' dGrossTotal in both discount modes.
            dOriginalAmount = ValueToDoubleConverter.Invoke(ObjectMultiplier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvItems), iLoop)), ResourceReader.ReadInt32(11240))),
                                                                                                                   CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvItems), iLoop)), ResourceReader.ReadInt32(11244)))))
            dGrossTotal += dOriginalAmount

            ' The checkbox is read again for each row. It decides how the row's discounted cell is
            ' written and which discount total grows.
            bFlag = CheckedStateReader.Invoke(chkItemDiscount)
            If bFlag Then
                ' In item-discount mode a cell is taken as an amount: the written cell gets the
                ' original minus that cell. dNetPayableAmount and dItemDiscountTotal then add
                ' values read back from grid cells after the write.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvItems), iLoop)), ResourceReader.ReadInt32(11248)),
                                                                         ValueSubtractor.Invoke(dOriginalAmount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvItems), iLoop)), ResourceReader.ReadInt32(11252)))))
                dNetPayableAmount += ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvItems), iLoop)), ResourceReader.ReadInt32(11256))))
                dItemDiscountTotal += ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvItems), iLoop)), ResourceReader.ReadInt32(11260))))
            Else
                ' Otherwise the discount is proportional: the original times a cell, divided by a
                ' ResourceReader value. With an original of 200, a cell of 10 and a divisor of 50,
                ' the discount is 40 and the row is set to 160.
                dDiscountAmount = ValueToDoubleConverter.Invoke(ObjectDivider.Invoke(ObjectMultiplier.Invoke(dOriginalAmount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvItems), iLoop)), ResourceReader.ReadInt32(11264)))), ResourceReader.ReadInt32(11268)))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvItems), iLoop)), ResourceReader.ReadInt32(11272)), dOriginalAmount - dDiscountAmount)
                dNetPayableAmount += ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvItems), iLoop)), ResourceReader.ReadInt32(11276))))
                dDiscountTotal += dDiscountAmount
            End If
        Next

        SlotHolder075.Invoke(txtGrossAmount, SlotHolder026.Invoke(dGrossTotal, StringTable2.GetString(9062)))

        ' Only the total for the current checkbox state is shown.
        bFlag = CheckedStateReader.Invoke(chkItemDiscount)
        If bFlag Then
            SlotHolder075.Invoke(txtDiscountAmount, SlotHolder026.Invoke(dItemDiscountTotal, StringTable2.GetString(9062)))
        Else
            SlotHolder075.Invoke(txtDiscountAmount, SlotHolder026.Invoke(dDiscountTotal, StringTable2.GetString(9062)))
        End If

        ' If SlotHolder106's comparison of the percent text with the empty string, or the text's
        ' length, matches its ResourceReader value, the box is reset before the next step reads
        ' it. Or evaluates both sides.
        bFlag = SlotHolder106.Invoke(Holder045.Invoke(txtCashDiscountPercent), "", ResourceReader.ReadInt32(11284) <> 0) = ResourceReader.ReadInt32(11288) Or TextLengthReader.Invoke(Holder045.Invoke(txtCashDiscountPercent)) = ResourceReader.ReadInt32(11292)
        If bFlag Then
            SlotHolder075.Invoke(txtCashDiscountPercent, SelfHolder007.Invoke(ResourceReader.ReadInt32(11296)))
        End If

        ' The cash discount is dNetPayableAmount times the percent, divided by a ResourceReader
        ' value. It must be written here because every VAT case reads it back from
        ' txtCashDiscountAmount.
        SlotHolder075.Invoke(txtCashDiscountAmount, SlotHolder026.Invoke(dNetPayableAmount * ValueToDoubleConverter.Invoke(Holder045.Invoke(txtCashDiscountPercent)) / ResourceReader.ReadDouble(11300), StringTable2.GetString(9062)))

        ' Values other than 0 to 3 match no case, so the VAT box, the net box and lblNetAmount
        ' keep their earlier text.
        Select Case ReceiptHolder.Invoke(cmbVatType)
            Case 0
                ' The VAT box gets a fixed StringTable2 string. The net is the payable minus the
                ' cash discount plus that string as read back through DoubleConverter.
                SlotHolder075.Invoke(txtVatAmount, StringTable2.GetString(10638))
                SlotHolder075.Invoke(txtNetAmount, SlotHolder026.Invoke(dNetPayableAmount - DoubleConverter.Invoke(Holder045.Invoke(txtCashDiscountAmount)) + DoubleConverter.Invoke(Holder045.Invoke(txtVatAmount)), StringTable2.GetString(9062)))
                ' In each case the label copies txtNetAmount as read back, so it must be set after
                ' the net box.
                ControlTextSetter.Invoke(lblNetAmount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtNetAmount)), StringTable2.GetString(9062)))

            Case 1
                dVatPercent = ResourceReader.ReadDouble(11308)
                ' The rate used is a multiple of the box value p over a sum with p, with both
                ' constants from ResourceReader, not p itself.
                dVatPercent = ResourceReader.ReadDouble(11316) * LeadingNumberParser.Invoke(Holder045.Invoke(txtVatPercent)) / (ResourceReader.ReadDouble(11324) + LeadingNumberParser.Invoke(Holder045.Invoke(txtVatPercent)))
                SlotHolder075.Invoke(txtVatAmount, SlotHolder026.Invoke((dNetPayableAmount - DoubleConverter.Invoke(Holder045.Invoke(txtCashDiscountAmount))) * dVatPercent / ResourceReader.ReadDouble(11332), StringTable2.GetString(9062)))
                SlotHolder075.Invoke(txtGrossAmount, SlotHolder026.Invoke(dGrossTotal, StringTable2.GetString(9062)))

                ' The base removes the cash discount and the VAT just written, and is rebuilt from
                ' SlotHolder026 output. Adding the VAT back makes the net equal the discounted
                ' payable, with VAT inside it.
                dBaseAmount = DoubleConverter.Invoke(SlotHolder026.Invoke(dNetPayableAmount - DoubleConverter.Invoke(Holder045.Invoke(txtCashDiscountAmount)) - DoubleConverter.Invoke(Holder045.Invoke(txtVatAmount)), StringTable2.GetString(9062)))
                SlotHolder075.Invoke(txtNetAmount, SlotHolder026.Invoke(dBaseAmount + DoubleConverter.Invoke(Holder045.Invoke(txtVatAmount)), StringTable2.GetString(9062)))
                ControlTextSetter.Invoke(lblNetAmount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtNetAmount)), StringTable2.GetString(9062)))

            Case 2
                ' Here VAT is added on top. For a discounted payable of 900 and a percent of 10,
                ' VAT is 900 times 10 over a ResourceReader value, and the net is 900 plus that.
                SlotHolder075.Invoke(txtVatAmount, SlotHolder026.Invoke((dNetPayableAmount - DoubleConverter.Invoke(Holder045.Invoke(txtCashDiscountAmount))) * LeadingNumberParser.Invoke(Holder045.Invoke(txtVatPercent)) / ResourceReader.ReadDouble(11340), StringTable2.GetString(9062)))
                SlotHolder075.Invoke(txtNetAmount, SlotHolder026.Invoke(dNetPayableAmount - DoubleConverter.Invoke(Holder045.Invoke(txtCashDiscountAmount)) + DoubleConverter.Invoke(Holder045.Invoke(txtVatAmount)), StringTable2.GetString(9062)))
                ControlTextSetter.Invoke(lblNetAmount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtNetAmount)), StringTable2.GetString(9062)))

            Case 3
                dVatFactor = ResourceReader.ReadDouble(11348)
                dVatFactor = LeadingNumberParser.Invoke(Holder045.Invoke(txtVatPercent)) / ResourceReader.ReadDouble(11356)
                ' Like the other modes, this one bases VAT on dNetPayableAmount, the sum after
                ' line discounts, minus the cash discount. The cash discount box must be filled
                ' before this line reads it.
                SlotHolder075.Invoke(txtVatAmount, SlotHolder026.Invoke((dNetPayableAmount - DoubleConverter.Invoke(Holder045.Invoke(txtCashDiscountAmount))) * dVatFactor, StringTable2.GetString(9062)))
                SlotHolder075.Invoke(txtGrossAmount, SlotHolder026.Invoke(dGrossTotal, StringTable2.GetString(9062)))

                ' The discounted payable is treated as already holding VAT. The net is that figure
                ' minus the VAT, so unlike mode 2 it ends below the discounted payable.
                dInclusiveAmount = DoubleConverter.Invoke(SlotHolder026.Invoke(dNetPayableAmount - DoubleConverter.Invoke(Holder045.Invoke(txtCashDiscountAmount)), StringTable2.GetString(9062)))
                SlotHolder075.Invoke(txtNetAmount, SlotHolder026.Invoke(dInclusiveAmount - DoubleConverter.Invoke(Holder045.Invoke(txtVatAmount)), StringTable2.GetString(9062)))
                ControlTextSetter.Invoke(lblNetAmount, SlotHolder026.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtNetAmount)), StringTable2.GetString(9062)))
        End Select

    End Sub
End Class
