' Fills the receipt's detail section for one grid row each time Detail1's Format event fires,
' reading cells from the active invoice form's Grid at row _lineIndex and handing the resulting
' values to the section's text boxes. The form's ShowItemCode, ShowBatch, ShowRates and ShowTax
' settings pick which cells are combined or whether placeholders are used. When rates are shown,
' the amount written to txtAmount is read back and added to _totalAmount. _lineIndex advances at
' the end of every call, so each Format event reads the row after the previous one.
Partial Public Class arReceiptA409
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Events"
    Private Sub PrintDetailLine(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' The serial text is built from _currentPage rather than from a grid cell, so it follows
        ' the page counter, not the row.
        Support.ProtectedSelfHolder040.Apply(txtSerialNo, Support.DayHolder.Invoke(Support.SelfHolder007.Invoke(_currentPage), Support.StringTable2.GetString(3425)))
        Dim blnOption As Boolean
        With Support.ReportContext.ActiveDocument.InvoiceForm
            Dim blnShow As Boolean = Support.BoolConverter.Apply(.ShowItemCode)
            If blnShow Then
                ' With item codes on, the description joins two cells of the current row with a
                ' string-table separator between them; otherwise only a single cell is used.
                Support.ProtectedSelfHolder040.Apply(txtDescription, Support.InstanceHolder095.Invoke(Support.SelfHolder042.Invoke(Support.SharedHolder062.Invoke(Support.CellValueReader.Apply(Support.InstanceHolder104.Apply(Support.InstanceHolder134.Apply(Support.NoddyHolder.Apply(Support.Holder41.Apply(.Grid), _lineIndex)), Support.ResourceReader.ReadInt32(215356))))), Support.StringTable2.GetString(69588), Support.SelfHolder042.Invoke(Support.SharedHolder062.Invoke(Support.CellValueReader.Apply(Support.InstanceHolder104.Apply(Support.InstanceHolder134.Apply(Support.NoddyHolder.Apply(Support.Holder41.Apply(.Grid), _lineIndex)), Support.ResourceReader.ReadInt32(215360)))))))
            Else
                Support.ProtectedSelfHolder040.Apply(txtDescription, Support.SelfHolder042.Invoke(Support.SharedHolder062.Invoke(Support.CellValueReader.Apply(Support.InstanceHolder104.Apply(Support.InstanceHolder134.Apply(Support.NoddyHolder.Apply(Support.Holder41.Apply(.Grid), _lineIndex)), Support.ResourceReader.ReadInt32(215364))))))
            End If
            ' blnShow is reused here for a per-row test: the cell result from SlotHolder106 is
            ' compared with a read value, the Boolean outcome is mapped to 1 or 0, and that number
            ' is compared with another read value, so blnShow is True only when the mapped result
            ' equals it.
            blnShow = If(Support.SlotHolder106.Invoke(Support.SelfHolder042.Invoke(Support.SharedHolder062.Invoke(Support.CellValueReader.Apply(Support.InstanceHolder104.Apply(Support.InstanceHolder134.Apply(Support.NoddyHolder.Apply(Support.Holder41.Apply(.Grid), _lineIndex)), Support.ResourceReader.ReadInt32(215368))))), "", Support.ResourceReader.ReadInt32(215372) <> 0) = Support.ResourceReader.ReadInt32(215376), 1, 0) = Support.ResourceReader.ReadInt32(215380)
            If blnShow Then
                ' The batch text is appended only when both this row's test and the form's
                ' ShowBatch setting hold.
                blnOption = Support.BoolConverter.Apply(.ShowBatch)
                If blnOption Then
                    Support.ProtectedSelfHolder040.Apply(txtDescription, Support.InstanceHolder095.Invoke(Support.TextConverter.Apply(txtDescription), Support.StringTable2.GetString(130359), Support.SelfHolder042.Invoke(Support.SharedHolder062.Invoke(Support.CellValueReader.Apply(Support.InstanceHolder104.Apply(Support.InstanceHolder134.Apply(Support.NoddyHolder.Apply(Support.Holder41.Apply(.Grid), _lineIndex)), Support.ResourceReader.ReadInt32(215384)))))))
                End If
            End If
            ' Quantity, rate, numeric tax and amount all go through ValueToDoubleConverter and
            ' then SlotHolder026 with the same string-table entry, so they share one numeric
            ' format.
            Support.ProtectedSelfHolder040.Apply(txtQuantity, Support.SlotHolder026.Invoke(Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Apply(Support.InstanceHolder104.Apply(Support.InstanceHolder134.Apply(Support.NoddyHolder.Apply(Support.Holder41.Apply(.Grid), _lineIndex)), Support.ResourceReader.ReadInt32(215388)))), Support.StringTable2.GetString(9062)))
            Support.ProtectedSelfHolder040.Apply(txtUnit, Support.SelfHolder042.Invoke(Support.SharedHolder062.Invoke(Support.CellValueReader.Apply(Support.InstanceHolder104.Apply(Support.InstanceHolder134.Apply(Support.NoddyHolder.Apply(Support.Holder41.Apply(.Grid), _lineIndex)), Support.ResourceReader.ReadInt32(215392))))))
        End With
        ' ShowRates controls the rate, tax and amount boxes and also whether this row adds to
        ' _totalAmount.
        blnOption = Support.BoolConverter.Apply(Support.ReportContext.ActiveDocument.InvoiceForm.ShowRates)
        If blnOption Then
            With Support.ReportContext.ActiveDocument.InvoiceForm
                Support.ProtectedSelfHolder040.Apply(txtRate, Support.SlotHolder026.Invoke(Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Apply(Support.InstanceHolder104.Apply(Support.InstanceHolder134.Apply(Support.NoddyHolder.Apply(Support.Holder41.Apply(.Grid), _lineIndex)), Support.ResourceReader.ReadInt32(215396)))), Support.StringTable2.GetString(9062)))
                ' ShowTax is read through CheckedStateReader, unlike the other settings, which go
                ' through BoolConverter.
                blnOption = Support.CheckedStateReader.Invoke(Support.ReportContext.ActiveDocument.InvoiceForm.ShowTax)
                If blnOption Then
                    Support.ProtectedSelfHolder040.Apply(txtTax, Support.SlotHolder026.Invoke(Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Apply(Support.InstanceHolder104.Apply(Support.InstanceHolder134.Apply(Support.NoddyHolder.Apply(Support.Holder41.Apply(.Grid), _lineIndex)), Support.ResourceReader.ReadInt32(215400)))), Support.StringTable2.GetString(9062)))
                Else
                    ' Without ShowTax, the tax cell is joined with a string-table entry as text
                    ' instead of being formatted as a number.
                    Support.ProtectedSelfHolder040.Apply(txtTax, Support.SharedHolder062.Invoke(Support.TextConcatenator.Invoke(Support.CellValueReader.Apply(Support.InstanceHolder104.Apply(Support.InstanceHolder134.Apply(Support.NoddyHolder.Apply(Support.Holder41.Apply(.Grid), _lineIndex)), Support.ResourceReader.ReadInt32(215404))), Support.StringTable2.GetString(10647))))
                End If
                Support.ProtectedSelfHolder040.Apply(txtAmount, Support.SlotHolder026.Invoke(Support.ValueToDoubleConverter.Invoke(Support.CellValueReader.Apply(Support.InstanceHolder104.Apply(Support.InstanceHolder134.Apply(Support.NoddyHolder.Apply(Support.Holder41.Apply(.Grid), _lineIndex)), Support.ResourceReader.ReadInt32(215408)))), Support.StringTable2.GetString(9062)))
            End With
            ' The total adds the value parsed back from txtAmount's text, so it sums the formatted
            ' amounts rather than the raw cell values.
            _totalAmount += Support.DoubleConverter.Invoke(Support.TextConverter.Apply(txtAmount))
        Else
            With Support.ReportContext.ActiveDocument.InvoiceForm
                ' With rates hidden, all three boxes get the form's EmptyText and _totalAmount is
                ' left unchanged for this row.
                Support.ProtectedSelfHolder040.Apply(txtRate, Support.Holder045.Apply(.EmptyText))
                Support.ProtectedSelfHolder040.Apply(txtTax, Support.Holder045.Apply(.EmptyText))
                Support.ProtectedSelfHolder040.Apply(txtAmount, Support.Holder045.Apply(.EmptyText))
            End With
        End If
        ' The row step is read, not fixed, and must be applied after every cell read above has
        ' used the current _lineIndex.
        _lineIndex = _lineIndex + Support.ResourceReader.ReadInt32(215412)
    End Sub
#End Region
End Class
