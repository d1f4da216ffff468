' Fills each detail band of the receipt report from one row of the invoice form's grdItems grid,
' chosen by the _rowCount field. On each Detail.Format event, the handler reads cells from that
' row and writes formatted text into the band's text boxes. It then adds the shown total to
' _discountRate and moves _rowCount forward, so grid rows are used in the order the bands are
' formatted. Price, discount and total are filled from the grid only when ShowPrices is set;
' otherwise they get the form's BlankValue.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Support

Partial Public Class arReceiptForm6Layer
    Inherits ActiveReport

    ''' <summary>
    ''' Runs once per detail band. _rowCount and _discountRate keep their values between calls, so
    ''' each call depends on the calls made before it.
    ''' </summary>
    Private Sub DetailFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        ' txtNo is built from _pageIndex, not from the grid row.
        ProtectedSelfHolder040.Invoke(Me.txtNo, DayHolder.Call(SelfHolder007.Call(_pageIndex), StringTable2.GetString(3425)))

        With ReportContext.ActiveDocument.InvoiceForm
            ' In layer mode, the description joins two cells of the current row with a separator
            ' string; otherwise it is one cell.
            If BoolConverter.Invoke(.IsLayerMode) Then
                ProtectedSelfHolder040.Invoke(Me.txtDesc, InstanceHolder095.Call(SelfHolder042.Call(SharedHolder062.Call(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.grdItems), _rowCount)), ResourceReader.ReadInt32(222872))))), StringTable2.GetString(69588), SelfHolder042.Call(SharedHolder062.Call(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.grdItems), _rowCount)), ResourceReader.ReadInt32(222876)))))))
            Else
                ProtectedSelfHolder040.Invoke(Me.txtDesc, SelfHolder042.Call(SharedHolder062.Call(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.grdItems), _rowCount)), ResourceReader.ReadInt32(222880))))))
            End If

            ' A test on another cell of the row decides whether one more cell is appended. The
            ' append reads txtDesc back, so it must come after the branch above has set it.
            If If(SlotHolder106.Call(SelfHolder042.Call(SharedHolder062.Call(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.grdItems), _rowCount)), ResourceReader.ReadInt32(222884))))), "", ResourceReader.ReadInt32(222888) <> 0) = ResourceReader.ReadInt32(222892), 1, 0) = ResourceReader.ReadInt32(222896) Then
                ProtectedSelfHolder040.Invoke(Me.txtDesc, InstanceHolder095.Call(TextConverter.Invoke(Me.txtDesc), StringTable2.GetString(130359), SelfHolder042.Call(SharedHolder062.Call(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.grdItems), _rowCount)), ResourceReader.ReadInt32(222900)))))))
            End If

            ' The quantity is the leading number of one cell, formatted and then joined to the
            ' text of another cell.
            ProtectedSelfHolder040.Invoke(Me.txtQuantity, InstanceHolder095.Call(SlotHolder026.Call(LeadingNumberReader.Invoke(BoxedValueCopier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.grdItems), _rowCount)), ResourceReader.ReadInt32(222904))))), StringTable2.GetString(9062)), StringTable2.GetString(69588), SelfHolder042.Call(SharedHolder062.Call(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.grdItems), _rowCount)), ResourceReader.ReadInt32(222908)))))))
        End With

        If BoolConverter.Invoke(ReportContext.ActiveDocument.InvoiceForm.ShowPrices) Then

            With ReportContext.ActiveDocument.InvoiceForm
                ProtectedSelfHolder040.Invoke(Me.txtPrice, SlotHolder026.Call(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.grdItems), _rowCount)), ResourceReader.ReadInt32(222912)))), StringTable2.GetString(9062)))

                ' With ShowDiscount checked, the discount cell is formatted as a number; otherwise
                ' its raw text is concatenated with a fixed string.
                If CheckedStateReader.Invoke(ReportContext.ActiveDocument.InvoiceForm.ShowDiscount) Then
                    ProtectedSelfHolder040.Invoke(Me.txtDiscount, SlotHolder026.Call(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.grdItems), _rowCount)), ResourceReader.ReadInt32(222916)))), StringTable2.GetString(9062)))
                Else
                    ProtectedSelfHolder040.Invoke(Me.txtDiscount, SharedHolder062.Call(TextConcatenator.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.grdItems), _rowCount)), ResourceReader.ReadInt32(222920))), StringTable2.GetString(10647))))
                End If

                ProtectedSelfHolder040.Invoke(Me.txtTotal, SlotHolder026.Call(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(.grdItems), _rowCount)), ResourceReader.ReadInt32(222924)))), StringTable2.GetString(9062)))
            End With

            ' The sum reads txtTotal back after it has been formatted, so it adds the displayed
            ' value rather than the raw cell. It must stay after txtTotal is set.
            _discountRate += DoubleConverter.Call(TextConverter.Invoke(Me.txtTotal))

        Else

            With ReportContext.ActiveDocument.InvoiceForm
                ' Nothing is added to _discountRate in this branch.
                ProtectedSelfHolder040.Invoke(Me.txtPrice, Holder045.Invoke(.BlankValue))
                ProtectedSelfHolder040.Invoke(Me.txtDiscount, Holder045.Invoke(.BlankValue))
                ProtectedSelfHolder040.Invoke(Me.txtTotal, Holder045.Invoke(.BlankValue))
            End With

        End If

        ' The row index is advanced last, so every cell read during this call comes from the same
        ' row.
        _rowCount += ResourceReader.ReadInt32(222928)
    End Sub

End Class
