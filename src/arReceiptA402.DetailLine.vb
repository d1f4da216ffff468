' Fills one invoice line of a receipt report each time the detail section formats, reading cells
' from the invoice detail list view at row _lineNumber. Column indices come from ResourceReader
' and separator and format strings from StringTable2. Price, tax and amount are filled only when
' prices are shown; otherwise they get the blank amount text. Each call adds the displayed amount
' to _runningTotal and moves _lineNumber on, so rows are consumed in the order the report formats
' them.
Imports Support

Partial Public Class arReceiptA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs once per detail band; it reads the row that _lineNumber points at, so that counter must
    ''' start at the first row before the report runs.
    ''' </summary>
    Private Sub OnDetailFormat(ByVal sender As Object, ByVal e As EventArgs) Handles Detail1.Format

        ' The item number field is built from _pageNumber and a format string, not from the list
        ' view row.
        ProtectedSelfHolder040.Invoke(fldItemNo, DayHolder.Invoke(SelfHolder007.Invoke(_pageNumber), StringTable2.GetString(3425)))

        With ReportContext.ActiveDocument.InvoiceDetail
            If BoolConverter.Invoke(.ShowPartNumber) Then
                ' With part numbers shown, the description joins two cells of the row with a
                ' separator string.
                ProtectedSelfHolder040.Invoke(fldItemDesc, InstanceHolder095.Invoke(SelfHolder042.Invoke(SharedHolder062.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189388))))), StringTable2.GetString(69588), SelfHolder042.Invoke(SharedHolder062.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189392)))))))
            Else
                ProtectedSelfHolder040.Invoke(fldItemDesc, SelfHolder042.Invoke(SharedHolder062.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189396))))))
            End If

            ' The comparison result is mapped to 1 or 0 and matched against a resource value; only
            ' on a match can a note be appended.
            If If(SlotHolder106.Invoke(SelfHolder042.Invoke(SharedHolder062.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189400))))), "", ResourceReader.ReadInt32(189404) <> 0) = ResourceReader.ReadInt32(189408), 1, 0) = ResourceReader.ReadInt32(189412) Then
                If BoolConverter.Invoke(.ShowItemNote) Then
                    ' Appends to the description already set above, so this must run after the
                    ' description assignment.
                    ProtectedSelfHolder040.Invoke(fldItemDesc, InstanceHolder095.Invoke(TextConverter.Invoke(fldItemDesc), StringTable2.GetString(130359), SelfHolder042.Invoke(SharedHolder062.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189416)))))))
                End If
            End If

            ' Quantity is parsed to a double and formatted with the shared numeric format string.
            ProtectedSelfHolder040.Invoke(fldQty, SlotHolder026.Invoke(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189420)))), StringTable2.GetString(9062)))
            ProtectedSelfHolder040.Invoke(fldUnit, SelfHolder042.Invoke(SharedHolder062.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189424))))))
        End With

        If BoolConverter.Invoke(frmInvoiceDetail.ShowPrices) Then
            With ReportContext.ActiveDocument.InvoiceDetail
                ProtectedSelfHolder040.Invoke(fldPrice, SlotHolder026.Invoke(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189428)))), StringTable2.GetString(9062)))
                ' When tax is included, the tax cell is shown as is; otherwise tax is computed
                ' from other cells.
                If CheckedStateReader.Invoke(frmInvoiceDetail.TaxIncluded) Then
                    ProtectedSelfHolder040.Invoke(fldTax, SlotHolder026.Invoke(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189432)))), StringTable2.GetString(9062)))
                Else
                    ' Tax is the product of two cells, divided by a resource double, times the
                    ' leading number parsed from a third cell.
                    ProtectedSelfHolder040.Invoke(fldTax, AmountToTextConverter.Invoke(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189436)))) * ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189440)))) / ResourceReader.ReadDouble(189444) * LeadingNumberReader.Invoke(BoxedValueCopier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189452)))))))
                End If
                ' Amount adds the tax parsed back from fldTax's text, so it uses the rounded,
                ' displayed tax and needs fldTax set first.
                ProtectedSelfHolder040.Invoke(fldAmount, SlotHolder026.Invoke(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.lsvInvoiceDetail), _lineNumber)), ResourceReader.ReadInt32(189456)))) + DoubleConverter.Invoke(TextConverter.Invoke(fldTax)), StringTable2.GetString(9062)))
            End With
            ' Accumulates the formatted amount, e.g. a total of 100 and a shown amount of 25.5
            ' give 125.5; rows printed without prices add nothing.
            _runningTotal = _runningTotal + DoubleConverter.Invoke(TextConverter.Invoke(fldAmount))
        Else
            ' Without prices, all three money fields show the document's blank amount text.
            With ReportContext.ActiveDocument.InvoiceDetail
                ProtectedSelfHolder040.Invoke(fldPrice, Holder045.Invoke(.BlankAmount))
                ProtectedSelfHolder040.Invoke(fldTax, Holder045.Invoke(.BlankAmount))
                ProtectedSelfHolder040.Invoke(fldAmount, Holder045.Invoke(.BlankAmount))
            End With
        End If

        ' Advances to the next list view row by a step read from resources, for the next detail
        ' band.
        _lineNumber = _lineNumber + ResourceReader.ReadInt32(189460)

    End Sub

End Class
