' Fills each detail row of the quotation report from the grid of the active quotation form. On
' each Format of the detail band, the handler reads cells from the grid row at index _rowCount and
' writes them into the row's text boxes. It then adds the displayed amount to _itemTotal and
' advances _rowCount, so each Format call consumes the next grid row.
Imports DataDynamics.ActiveReports
Imports Support

Partial Public Class arQuotationA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub OnDetailFormat(ByVal sender As Object, ByVal e As EventArgs) Handles DetailBand.Format
        ' The form is looked up afresh on each Format call, so every row reflects the active
        ' document's current grid.
        Dim quotationForm As frmQuotationDetail = ReportContext.ActiveDocument.QuotationForm

        ' Every cell read follows the same chain: the form's grid items, the row picked by
        ' _rowCount, and a column index from ResourceReader.
        ProtectedSelfHolder040.Execute(txtSerialNo, SelfHolder042.Apply(SharedHolder062.Apply(CellValueReader.Execute(InstanceHolder104.Execute(InstanceHolder134.Execute(NoddyHolder.Execute(Holder41.Execute(quotationForm.GridItems), _rowCount)), ResourceReader.ReadInt32(171568))))))
        ProtectedSelfHolder040.Execute(txtDescription, SelfHolder042.Apply(SharedHolder062.Apply(CellValueReader.Execute(InstanceHolder104.Execute(InstanceHolder134.Execute(NoddyHolder.Execute(Holder41.Execute(quotationForm.GridItems), _rowCount)), ResourceReader.ReadInt32(171572))))))

        Dim isChecked As Boolean
        ' Details are appended only when this cell test passes and AppendDetails also converts to
        ' True; otherwise the description keeps the plain cell text.
        If If(SlotHolder106.Apply(SelfHolder042.Apply(SharedHolder062.Apply(CellValueReader.Execute(InstanceHolder104.Execute(InstanceHolder134.Execute(NoddyHolder.Execute(Holder41.Execute(quotationForm.GridItems), _rowCount)), ResourceReader.ReadInt32(171576))))), "", ResourceReader.ReadInt32(171580) <> 0) = ResourceReader.ReadInt32(171584), 1, 0) = ResourceReader.ReadInt32(171588) Then
            isChecked = BoolConverter.Execute(quotationForm.AppendDetails)
            ' Builds on the text already placed in txtDescription above, so the two assignments
            ' must stay in this order.
            If isChecked Then ProtectedSelfHolder040.Execute(txtDescription, InstanceHolder095.Apply(TextConverter.Execute(txtDescription), StringTable2.GetString(130359), SelfHolder042.Apply(SharedHolder062.Apply(CellValueReader.Execute(InstanceHolder104.Execute(InstanceHolder134.Execute(NoddyHolder.Execute(Holder41.Execute(quotationForm.GridItems), _rowCount)), ResourceReader.ReadInt32(171592)))))))
        End If

        ' The quantity cell is converted to Double and passed through SlotHolder026 with a
        ' string-table entry, then joined with a second cell.
        ProtectedSelfHolder040.Execute(txtQuantity, InstanceHolder095.Apply(SlotHolder026.Apply(ValueToDoubleConverter.Invoke(CellValueReader.Execute(InstanceHolder104.Execute(InstanceHolder134.Execute(NoddyHolder.Execute(Holder41.Execute(quotationForm.GridItems), _rowCount)), ResourceReader.ReadInt32(171596)))), StringTable2.GetString(9062)), StringTable2.GetString(69588), SelfHolder042.Apply(SharedHolder062.Apply(CellValueReader.Execute(InstanceHolder104.Execute(InstanceHolder134.Execute(NoddyHolder.Execute(Holder41.Execute(quotationForm.GridItems), _rowCount)), ResourceReader.ReadInt32(171600)))))))
        ProtectedSelfHolder040.Execute(txtRate, SlotHolder026.Apply(ValueToDoubleConverter.Invoke(CellValueReader.Execute(InstanceHolder104.Execute(InstanceHolder134.Execute(NoddyHolder.Execute(Holder41.Execute(quotationForm.GridItems), _rowCount)), ResourceReader.ReadInt32(171604)))), StringTable2.GetString(9062)))

        ' When TaxOption is checked, tax is a numeric cell handled like rate and amount; otherwise
        ' it is another cell's text joined with a string-table entry.
        isChecked = CheckedStateReader.Invoke(ReportContext.ActiveDocument.QuotationForm.TaxOption)
        If isChecked Then
            ProtectedSelfHolder040.Execute(txtTax, SlotHolder026.Apply(ValueToDoubleConverter.Invoke(CellValueReader.Execute(InstanceHolder104.Execute(InstanceHolder134.Execute(NoddyHolder.Execute(Holder41.Execute(quotationForm.GridItems), _rowCount)), ResourceReader.ReadInt32(171608)))), StringTable2.GetString(9062)))
        Else
            ProtectedSelfHolder040.Execute(txtTax, SharedHolder062.Apply(TextConcatenator.Invoke(CellValueReader.Execute(InstanceHolder104.Execute(InstanceHolder134.Execute(NoddyHolder.Execute(Holder41.Execute(quotationForm.GridItems), _rowCount)), ResourceReader.ReadInt32(171612))), StringTable2.GetString(10647))))
        End If

        ProtectedSelfHolder040.Execute(txtAmount, SlotHolder026.Apply(ValueToDoubleConverter.Invoke(CellValueReader.Execute(InstanceHolder104.Execute(InstanceHolder134.Execute(NoddyHolder.Execute(Holder41.Execute(quotationForm.GridItems), _rowCount)), ResourceReader.ReadInt32(171616)))), StringTable2.GetString(9062)))

        quotationForm = QuotationDetailFormHolder.QuotationDetailForm

        ' The total parses txtAmount's displayed text, not the raw cell, so it must follow the
        ' amount assignment and sums exactly what is printed.
        _itemTotal += DoubleConverter.Apply(TextConverter.Execute(txtAmount))

        ' Advancing the index last keeps every read in this call on the same grid row.
        _rowCount = _rowCount + ResourceReader.ReadInt32(171620)
    End Sub

End Class
