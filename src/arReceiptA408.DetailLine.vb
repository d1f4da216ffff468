' Fills one receipt detail line each time ActiveReports raises the Format event of Detail1,
' reading the InvoiceDetail of the active document. Each cell value comes from grdItems, looked up
' with _pageCount plus an integer key read from ResourceReader, so all reads within one call use
' the same _pageCount. Description, quantity and unit are always handed to ProtectedSelfHolder040
' with their controls. Price, tax and line total get computed values only when _chkPrintMoney is
' set, and BlankValue otherwise. A computed line total is added to _runningTotal, and _pageCount
' is advanced at the end so the next Format call reads with the new value.
Partial Public Class arReceiptA408
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub FormatDetail(ByVal sender As Object, ByVal e As EventArgs) Handles Detail1.Format
        ' The line number is built from _pageIndex, not _pageCount, so it follows a separate
        ' counter from the one used to pick grdItems cells.
        Support.ProtectedSelfHolder040.Invoke(txtLineNo, Support.DayHolder.Call(Support.SelfHolder007.Call(_pageIndex), Support.StringTable2.GetString(3425)))
        With Support.ReportContext.ActiveDocument.InvoiceDetail
            ' With chkShowItemCode set, the description joins two cells with a string-table
            ' separator through InstanceHolder095; otherwise only the single cell read on the Else
            ' branch is used.
            Dim condition As Boolean = Support.BoolConverter.Invoke(.chkShowItemCode)
            If condition Then
                Support.ProtectedSelfHolder040.Invoke(txtDescription, Support.InstanceHolder095.Call(Support.SelfHolder042.Call(Support.SharedHolder062.Call(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211352))))), Support.StringTable2.GetString(69588), Support.SelfHolder042.Call(Support.SharedHolder062.Call(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211356)))))))
            Else
                Support.ProtectedSelfHolder040.Invoke(txtDescription, Support.SelfHolder042.Call(Support.SharedHolder062.Call(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211360))))))
            End If
            ' Quantity, price, tax and line total all pass through the same StringTable2 entry
            ' 9062, so they share one display format.
            Support.ProtectedSelfHolder040.Invoke(txtQuantity, Support.SlotHolder026.Call(Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211364)))), Support.StringTable2.GetString(9062)))
            Support.ProtectedSelfHolder040.Invoke(txtUnit, Support.SelfHolder042.Call(Support.SharedHolder062.Call(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211368))))))
            ' The cell text is compared through SlotHolder106 against an empty string, with the
            ' comparison flag read from ResourceReader. The result is mapped to 1 or 0 by whether
            ' it equals one stored integer, and that 1 or 0 is then tested against a second stored
            ' integer.
            condition = If(Support.SlotHolder106.Call(Support.SelfHolder042.Call(Support.SharedHolder062.Call(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211372))))), "", Support.ResourceReader.ReadInt32(211376) <> 0) = Support.ResourceReader.ReadInt32(211380), 1, 0) = Support.ResourceReader.ReadInt32(211384)
            Dim enabled As Boolean
            If condition Then
                enabled = Support.BoolConverter.Invoke(._printRemarkCheckBox)
                If enabled Then
                    ' This appends to the text already in txtDescription, so it must stay after
                    ' the description is set above; moving it earlier would lose the first part.
                    Support.ProtectedSelfHolder040.Invoke(txtDescription, Support.InstanceHolder095.Call(Support.TextConverter.Invoke(txtDescription), Support.StringTable2.GetString(130359), Support.SelfHolder042.Call(Support.SharedHolder062.Call(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211388)))))))
                End If
            End If
        End With
        Dim showPrices As Boolean = Support.BoolConverter.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail._chkPrintMoney)
        If showPrices Then
            With Support.ReportContext.ActiveDocument.InvoiceDetail
                Support.ProtectedSelfHolder040.Invoke(txtPrice, Support.SlotHolder026.Call(Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211392)))), Support.StringTable2.GetString(9062)))
                ' showPrices is reused here for the chkTaxIncluded state. From this point on it no
                ' longer means that prices are printed.
                showPrices = Support.CheckedStateReader.Invoke(Support.ReportContext.ActiveDocument.InvoiceDetail.chkTaxIncluded)
                If showPrices Then
                    Support.ProtectedSelfHolder040.Invoke(txtTaxAmount, Support.SlotHolder026.Call(Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211396)))), Support.StringTable2.GetString(9062)))
                Else
                    ' Without included tax, the amount is derived from two cells multiplied,
                    ' divided by a stored double, then scaled by LeadingNumberReader applied to a
                    ' copy of a third cell.
                    Support.ProtectedSelfHolder040.Invoke(txtTaxAmount, Support.AmountToTextConverter.Invoke(Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211400)))) * Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211404)))) / Support.ResourceReader.ReadDouble(211408) * Support.LeadingNumberReader.Invoke(Support.BoxedValueCopier.Invoke(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211416)))))))
                End If
                ' The total adds a cell value to the number parsed back from txtTaxAmount's text.
                ' It therefore depends on either tax branch having run first, and any rounding in
                ' that text carries into the total.
                Support.ProtectedSelfHolder040.Invoke(txtLineTotal, Support.SlotHolder026.Call(Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Invoke(Support.InstanceHolder104.Invoke(Support.InstanceHolder134.Invoke(Support.NoddyHolder.Invoke(Support.Holder41.Invoke(.grdItems), _pageCount)), Support.ResourceReader.ReadInt32(211420)))) + Support.DoubleConverter.Call(Support.TextConverter.Invoke(txtTaxAmount)), Support.StringTable2.GetString(9062)))
            End With
            ' _runningTotal reads back the text just placed in txtLineTotal, so it must follow the
            ' line above. It grows only on lines where prices are printed.
            _runningTotal += Support.DoubleConverter.Call(Support.TextConverter.Invoke(txtLineTotal))
        Else
            With Support.ReportContext.ActiveDocument.InvoiceDetail
                ' When prices are hidden, all three money controls get BlankValue and
                ' _runningTotal is left unchanged.
                Support.ProtectedSelfHolder040.Invoke(txtPrice, Support.Holder045.Invoke(.BlankValue))
                Support.ProtectedSelfHolder040.Invoke(txtTaxAmount, Support.Holder045.Invoke(.BlankValue))
                Support.ProtectedSelfHolder040.Invoke(txtLineTotal, Support.Holder045.Invoke(.BlankValue))
            End With
        End If
        ' Advancing _pageCount after all reads keeps every cell lookup in this call on the same
        ' grdItems entry.
        _pageCount += Support.ResourceReader.ReadInt32(211424)
    End Sub
End Class
