' Fills the receipt's detail band from the invoice-detail form's grid each time the report formats
' it, writing the values of the row at _lastRowIndex into the band's text boxes. The handler
' relies on state kept between calls: _lastRowIndex picks the row and is advanced at the end, so
' each Format event reads the next row, and _runningTotal builds up the line amounts whenever
' prices are printed. Checkboxes on the form decide whether the ID, remark and price values
' appear.
Imports Support

Partial Public Class arReceiptTaxA4
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Raised by the report engine once per detail record, so the row read here follows the order
    ''' of those events.
    ''' </summary>
    Private Sub DetailFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ProtectedSelfHolder040.Invoke(Me.TextBox39, DayHolder.Execute(SelfHolder007.Execute(_invoiceNumber), StringTable2.GetString(3425)))
        Dim frm As frmInvoiceDetail = ReportContext.ActiveDocument.InvoiceDetail
        Dim Invoice As frmInvoiceDetail
        Dim frmtmp As frmInvoiceDetail
        ' With the show-ID checkbox set, TextBox41 joins two cells of the current row around a
        ' string-table separator; otherwise it holds a single cell.
        Dim condition As Boolean = BoolConverter.Invoke(frm._showIdCheckBox)
        If condition Then
            ProtectedSelfHolder040.Invoke(Me.TextBox41, InstanceHolder095.Execute(SelfHolder042.Execute(SharedHolder062.Execute(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(frm._dataGridView), _lastRowIndex)), ResourceReader.ReadInt32(241064))))), StringTable2.GetString(69588), SelfHolder042.Execute(SharedHolder062.Execute(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(frm._dataGridView), _lastRowIndex)), ResourceReader.ReadInt32(241068)))))))
        Else
            ProtectedSelfHolder040.Invoke(Me.TextBox41, SelfHolder042.Execute(SharedHolder062.Execute(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(frm._dataGridView), _lastRowIndex)), ResourceReader.ReadInt32(241072))))))
        End If
        ' Compares the outcome of SlotHolder106 on a cell's text against values from
        ' ResourceReader; only when that holds is the print-remark checkbox consulted.
        condition = (If(SlotHolder106.Execute(SelfHolder042.Execute(SharedHolder062.Execute(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(frm._dataGridView), _lastRowIndex)), ResourceReader.ReadInt32(241076))))), "", ResourceReader.ReadInt32(241080) <> 0) = ResourceReader.ReadInt32(241084), 1, 0) = ResourceReader.ReadInt32(241088))
        Dim flag As Boolean
        If condition Then
            flag = BoolConverter.Invoke(frm._printRemarkCheckBox)
            If flag Then
                ' Appends to the text already in TextBox41, so it must run after the branch above
                ' that set it.
                ProtectedSelfHolder040.Invoke(Me.TextBox41, InstanceHolder095.Execute(TextConverter.Invoke(Me.TextBox41), StringTable2.GetString(130359), SelfHolder042.Execute(SharedHolder062.Execute(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(frm._dataGridView), _lastRowIndex)), ResourceReader.ReadInt32(241092)))))))
            End If
        End If
        ' The cell is converted to Double before formatting, so TextBox40 always shows a numeric
        ' rendering rather than the raw cell text.
        ProtectedSelfHolder040.Invoke(Me.TextBox40, SlotHolder026.Execute(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(frm._dataGridView), _lastRowIndex)), ResourceReader.ReadInt32(241096)))), StringTable2.GetString(9062)))
        ProtectedSelfHolder040.Invoke(Me.TextBox42, SelfHolder042.Execute(SharedHolder062.Execute(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(frm._dataGridView), _lastRowIndex)), ResourceReader.ReadInt32(241100))))))
        frm = InvoiceDetailFormHolder.Form
        ' The three price boxes are filled from the grid only when chkShowPrices is set; otherwise
        ' each gets the form's txtEmptyValue text and the running total is left unchanged.
        flag = BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceDetail.chkShowPrices)
        If flag Then
            Invoice = ReportContext.ActiveDocument.InvoiceDetail
            ProtectedSelfHolder040.Invoke(Me.TextBox43, SlotHolder026.Execute(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Invoice._dataGridView), _lastRowIndex)), ResourceReader.ReadInt32(241104)))), StringTable2.GetString(9062)))
            ' With the VAT-include checkbox set, TextBox44 shows a formatted number; otherwise it
            ' shows the cell text joined to a string-table suffix.
            flag = CheckedStateReader.Invoke(ReportContext.ActiveDocument.InvoiceDetail._vatIncludeCheckBox)
            If flag Then
                ProtectedSelfHolder040.Invoke(Me.TextBox44, SlotHolder026.Execute(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Invoice._dataGridView), _lastRowIndex)), ResourceReader.ReadInt32(241108)))), StringTable2.GetString(9062)))
            Else
                ProtectedSelfHolder040.Invoke(Me.TextBox44, SharedHolder062.Execute(TextConcatenator.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Invoice._dataGridView), _lastRowIndex)), ResourceReader.ReadInt32(241112))), StringTable2.GetString(10647))))
            End If
            ProtectedSelfHolder040.Invoke(Me.TextBox45, SlotHolder026.Execute(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Invoice._dataGridView), _lastRowIndex)), ResourceReader.ReadInt32(241116)))), StringTable2.GetString(9062)))
            Invoice = InvoiceDetailFormHolder.Form
            ' Adds the value parsed back from TextBox45's formatted text, so the total sums the
            ' amounts as displayed.
            _runningTotal += DoubleConverter.Execute(TextConverter.Invoke(Me.TextBox45))
        Else
            frmtmp = ReportContext.ActiveDocument.InvoiceDetail
            ProtectedSelfHolder040.Invoke(Me.TextBox43, Holder045.Invoke(frmtmp.txtEmptyValue))
            ProtectedSelfHolder040.Invoke(Me.TextBox44, Holder045.Invoke(frmtmp.txtEmptyValue))
            ProtectedSelfHolder040.Invoke(Me.TextBox45, Holder045.Invoke(frmtmp.txtEmptyValue))
            frmtmp = InvoiceDetailFormHolder.Form
        End If
        ' Must stay last, since every cell read above uses the same _lastRowIndex; the step size
        ' comes from ResourceReader.
        _lastRowIndex += ResourceReader.ReadInt32(241120)
    End Sub

End Class
