' Totals the rows of grdDetail and fills the form's summary boxes from those totals.
' CalculateModeTotals walks the grid once. For each row it multiplies two cells into a line
' amount, writes a result back into a cell, and adds to the base, tax, deduction and count totals;
' chkOption chooses between a tax branch and a percentage-deduction branch. It then works out a
' rate amount from txtRate and finishes with an adjustment and net amount chosen by the product's
' CalculationMode. Later steps read earlier results back out of the text boxes, so the order of
' the writes matters.
Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The totals and counters start from ConstantTable values rather than literals. txtCount is
    ''' reset before the loop because each row adds to whatever text it already holds.
    ''' </summary>
    Private Sub CalculateModeTotals()
        Dim rowIndex As Integer = Support.ConstantTable.ReadInt32(10872)
        Dim totalTax As Double, totalDeduction As Double
        Dim totalBase As Double = Support.ConstantTable.ReadDouble(10876)
        totalTax = Support.ConstantTable.ReadDouble(10884)
        totalDeduction = Support.ConstantTable.ReadDouble(10892)
        Dim totalAmount As Double = Support.ConstantTable.ReadDouble(10900)
        Support.SlotHolder075.Invoke(txtCount, Support.SelfHolder007.Call(Support.ConstantTable.ReadInt32(10908)))
        Dim firstRow As Integer = Support.ConstantTable.ReadInt32(10912)
        Dim lineAmount As Double, deduction As Double, netValue As Double, ratio As Double, grossValue As Double, factor As Double
        ' The last row index is the grid's row count less a table constant, and the loop bound is
        ' inclusive. When it falls below firstRow the loop body never runs and every total keeps
        ' its starting value.
        Dim lastRow As Integer = Support.GridRowCountReader.Invoke(Support.Holder41.Invoke(grdDetail)) - Support.ConstantTable.ReadInt32(10916)
        rowIndex = firstRow

        While rowIndex <= lastRow

            ' A row's line amount is the product of two cells of that row, converted to Double,
            ' and it is added to totalAmount under either branch.
            lineAmount = Support.ValueToDoubleConverter.Invoke(Support.ObjectMultiplier.Invoke(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(grdDetail), rowIndex)), Support.ConstantTable.ReadInt32(10920))), Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(grdDetail), rowIndex)), Support.ConstantTable.ReadInt32(10924)))))
            totalAmount += lineAmount

            ' When chkOption is checked, the written cell gets lineAmount minus another cell, and
            ' the base and tax cells are summed; totalDeduction is left untouched.
            If Support.CheckedStateReader.Invoke(chkOption) Then
                Support.CellValueSetter.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(grdDetail), rowIndex)), Support.ConstantTable.ReadInt32(10928)), Support.ValueSubtractor.Invoke(lineAmount, Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(grdDetail), rowIndex)), Support.ConstantTable.ReadInt32(10932)))))
                totalBase += Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(grdDetail), rowIndex)), Support.ConstantTable.ReadInt32(10936))))
                totalTax += Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(grdDetail), rowIndex)), Support.ConstantTable.ReadInt32(10940))))
            Else
                ' When chkOption is unchecked, the deduction is lineAmount times a rate cell
                ' divided by a table constant, the written cell gets the line amount minus that
                ' deduction, and totalTax is left untouched. For example, a line amount of 200
                ' with a deduction of 10 writes 190.
                deduction = Support.ValueToDoubleConverter.Invoke(Support.ObjectDivider.Invoke(Support.ObjectMultiplier.Invoke(lineAmount, Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(grdDetail), rowIndex)), Support.ConstantTable.ReadInt32(10944)))), Support.ConstantTable.ReadInt32(10948)))
                Support.CellValueSetter.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(grdDetail), rowIndex)), Support.ConstantTable.ReadInt32(10952)), lineAmount - deduction)
                totalBase += Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(grdDetail), rowIndex)), Support.ConstantTable.ReadInt32(10956))))
                totalDeduction += deduction
            End If

            ' txtCount holds the running count: its leading number is parsed, the leading number
            ' of a row cell is added, and the sum is formatted back into it, so the count passes
            ' through text on every row.
            Support.SlotHolder075.Invoke(txtCount, Support.AmountToTextConverter.Invoke(Support.LeadingNumberParser.Invoke(Support.Holder045.Invoke(txtCount)) + Support.LeadingNumberReader.Invoke(Support.ObjectValueGetter.Call(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(grdDetail), rowIndex)), Support.ConstantTable.ReadInt32(10960)))))))

            ' The row step also comes from ConstantTable rather than a literal 1.
            rowIndex = rowIndex + Support.ConstantTable.ReadInt32(10964)

        End While

        ' Every amount shown uses the same format string from StringTable2. Later steps parse
        ' these formatted texts back, so they compute with the displayed values rather than the
        ' raw Doubles.
        Support.SlotHolder075.Invoke(txtTotalAmount, Support.SlotHolder026.Call(totalAmount, Support.StringTable2.GetString(9062)))

        ' txtTotalDeduction shows totalTax or totalDeduction using the same chkOption test the
        ' loop used, and only the matching total was accumulated during the loop.
        If Support.CheckedStateReader.Invoke(chkOption) Then
            Support.SlotHolder075.Invoke(txtTotalDeduction, Support.SlotHolder026.Call(totalTax, Support.StringTable2.GetString(9062)))
        Else
            Support.SlotHolder075.Invoke(txtTotalDeduction, Support.SlotHolder026.Call(totalDeduction, Support.StringTable2.GetString(9062)))
        End If

        ' txtRate is replaced with a ConstantTable default when its comparison against an empty
        ' string, or its text length, matches a table constant; the next line converts whatever
        ' text txtRate then holds.
        If Support.SlotHolder106.Call(Support.Holder045.Invoke(txtRate), "", Support.ConstantTable.ReadInt32(10968) <> 0) = Support.ConstantTable.ReadInt32(10972) Or Support.TextLengthReader.Invoke(Support.Holder045.Invoke(txtRate)) = Support.ConstantTable.ReadInt32(10976) Then
            Support.SlotHolder075.Invoke(txtRate, Support.SelfHolder007.Call(Support.ConstantTable.ReadInt32(10980)))
        End If

        ' The rate amount is totalBase times txtRate divided by a table constant. It must be
        ' written before the Select, because every mode reads it back from txtRateAmount.
        Support.SlotHolder075.Invoke(txtRateAmount, Support.SlotHolder026.Call(totalBase * Support.ValueToDoubleConverter.Invoke(Support.Holder045.Invoke(txtRate)) / Support.ConstantTable.ReadDouble(10984), Support.StringTable2.GetString(9062)))

        ' Each mode takes totalBase less the rate amount, derives an adjustment, then a net
        ' amount. A mode outside 0 to 3 leaves txtAdjustment, txtNetAmount and lblNetAmount
        ' unchanged. Example: a totalBase of 500 and a txtRateAmount of 50 leave 450 as the base
        ' for the adjustment.
        Select Case Support.RecordStore.Product.CalculationMode

            Case 0
                ' Mode 0 sets txtAdjustment to a fixed string, adds its parsed value to the base
                ' less the rate amount, and does not update lblNetAmount.
                Support.SlotHolder075.Invoke(txtAdjustment, Support.StringTable2.GetString(10638))
                Support.SlotHolder075.Invoke(txtNetAmount, Support.SlotHolder026.Call(totalBase - Support.DoubleConverter.Call(Support.Holder045.Invoke(txtRateAmount)) + Support.DoubleConverter.Call(Support.Holder045.Invoke(txtAdjustment)), Support.StringTable2.GetString(9062)))

            Case 1
                ratio = Support.ConstantTable.ReadDouble(10992)
                ' Mode 1 turns txtPercent p into a ratio of the form C1 times p over C2 plus p,
                ' with both constants from the table. It then applies that ratio to the base less
                ' the rate amount and divides by a further constant.
                ratio = Support.ConstantTable.ReadDouble(11000) * Support.LeadingNumberParser.Invoke(Support.Holder045.Invoke(txtPercent)) / (Support.ConstantTable.ReadDouble(11008) + Support.LeadingNumberParser.Invoke(Support.Holder045.Invoke(txtPercent)))
                Support.SlotHolder075.Invoke(txtAdjustment, Support.SlotHolder026.Call((totalBase - Support.DoubleConverter.Call(Support.Holder045.Invoke(txtRateAmount))) * ratio / Support.ConstantTable.ReadDouble(11016), Support.StringTable2.GetString(9062)))
                Support.SlotHolder075.Invoke(txtTotalAmount, Support.SlotHolder026.Call(totalAmount, Support.StringTable2.GetString(9062)))
                ' The formatted difference of base, rate amount and adjustment is parsed back into
                ' netValue, and adding the adjustment gives txtNetAmount. With 450 left after the
                ' rate and an adjustment of 30, netValue is 420 and the net amount shown is 450.
                netValue = Support.DoubleConverter.Call(Support.SlotHolder026.Call(totalBase - Support.DoubleConverter.Call(Support.Holder045.Invoke(txtRateAmount)) - Support.DoubleConverter.Call(Support.Holder045.Invoke(txtAdjustment)), Support.StringTable2.GetString(9062)))
                Support.SlotHolder075.Invoke(txtNetAmount, Support.SlotHolder026.Call(netValue + Support.DoubleConverter.Call(Support.Holder045.Invoke(txtAdjustment)), Support.StringTable2.GetString(9062)))
                Support.ControlTextSetter.Invoke(lblNetAmount, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtNetAmount)), Support.StringTable2.GetString(9062)))

            Case 2
                ' Mode 2 takes txtPercent over a table constant as a share of the base less the
                ' rate amount and adds that adjustment, as mode 0 does. lblNetAmount then receives
                ' the net text reparsed and formatted again.
                Support.SlotHolder075.Invoke(txtAdjustment, Support.SlotHolder026.Call((totalBase - Support.DoubleConverter.Call(Support.Holder045.Invoke(txtRateAmount))) * Support.LeadingNumberParser.Invoke(Support.Holder045.Invoke(txtPercent)) / Support.ConstantTable.ReadDouble(11024), Support.StringTable2.GetString(9062)))
                Support.SlotHolder075.Invoke(txtNetAmount, Support.SlotHolder026.Call(totalBase - Support.DoubleConverter.Call(Support.Holder045.Invoke(txtRateAmount)) + Support.DoubleConverter.Call(Support.Holder045.Invoke(txtAdjustment)), Support.StringTable2.GetString(9062)))
                Support.ControlTextSetter.Invoke(lblNetAmount, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtNetAmount)), Support.StringTable2.GetString(9062)))

            Case 3
                factor = Support.ConstantTable.ReadDouble(11032)
                ' Mode 3 subtracts instead of adding: the factor is txtPercent over a table
                ' constant, the adjustment is the base less the rate amount times that factor, and
                ' the net is the formatted gross less the adjustment. A gross of 450 with an
                ' adjustment of 45 gives a net of 405.
                factor = Support.LeadingNumberParser.Invoke(Support.Holder045.Invoke(txtPercent)) / Support.ConstantTable.ReadDouble(11040)
                Support.SlotHolder075.Invoke(txtAdjustment, Support.SlotHolder026.Call((totalBase - Support.DoubleConverter.Call(Support.Holder045.Invoke(txtRateAmount))) * factor, Support.StringTable2.GetString(9062)))
                Support.SlotHolder075.Invoke(txtTotalAmount, Support.SlotHolder026.Call(totalAmount, Support.StringTable2.GetString(9062)))
                grossValue = Support.DoubleConverter.Call(Support.SlotHolder026.Call(totalBase - Support.DoubleConverter.Call(Support.Holder045.Invoke(txtRateAmount)), Support.StringTable2.GetString(9062)))
                Support.SlotHolder075.Invoke(txtNetAmount, Support.SlotHolder026.Call(grossValue - Support.DoubleConverter.Call(Support.Holder045.Invoke(txtAdjustment)), Support.StringTable2.GetString(9062)))
                Support.ControlTextSetter.Invoke(lblNetAmount, Support.SlotHolder026.Call(Support.DoubleConverter.Call(Support.Holder045.Invoke(txtNetAmount)), Support.StringTable2.GetString(9062)))

        End Select

    End Sub

End Class
