' Looks up an item by the given code with an SQL query, reads the first matching record through
' the shared DatabaseModule reader, then updates the invoice grid. If a grid row already matches
' the record, that row's cells are bumped and its amount recomputed with the discount. Otherwise a
' new row is appended and filled from the record's fields. In quiet mode a grid-size check can
' show a message and return early instead. Every path closes the shared reader and disposes the
' command, then resets the barcode box, and totals are recalculated after any grid change.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The result starts from a stored flag and is reassigned only when a row is updated or added,
    ''' or on the early quiet-mode return.
    ''' </summary>
    Private Function SaveInvoiceDetail(Optional ByVal strItemCode As String = "") As Boolean
        Dim cmdSelect As OleDbCommand
        Dim lngRowCount As Long
        Dim blnResult As Boolean = ResourceReader.ReadInt32(67772) <> 0
        Dim blnNotFound As Boolean
        Dim intRow As Integer
        Dim dblAmount As Double
        Dim dblDiscount As Double
        Dim arrCells() As Object

        ' Which query template is used depends on the checkbox and AppFlags.UseAlternateQuery
        ' together; And evaluates both sides.
        If BoolConverter.Invoke(_printBarcodeCheckBox) And If(AppFlags.UseAlternateQuery, 1, 0) = ResourceReader.ReadInt32(67776) Then
            ' Single quotes in the item code are doubled, the way SQL string literals escape them,
            ' before the code is merged into the template.
            DatabaseModule.SqlText = InstanceHolder095.Execute(StringTable2.GetString(123087), Replace(strItemCode, "'", "''"), StringTable2.GetString(10035))
        Else
            DatabaseModule.SqlText = InstanceHolder095.Execute(StringTable2.GetString(123701), Replace(strItemCode, "'", "''"), StringTable2.GetString(10035))
        End If
        ' The shared connection is opened only when its state equals the stored value; the command
        ' reuses that connection rather than owning one.
        If ConnectionStateReader.Invoke(DatabaseModule.Connection) = ResourceReader.ReadInt32(67780) Then ConnectionOpener.Invoke(DatabaseModule.Connection)
        cmdSelect = OleDbCommandFactory.Invoke()
        CommandConnectionSetter.Invoke(cmdSelect, DatabaseModule.Connection)
        CommandTextSetter.Invoke(cmdSelect, DatabaseModule.SqlText)
        ' The reader is kept in shared module state, so it must be closed on every exit path
        ' below.
        DatabaseModule.Reader = CommandReaderExecutor.Invoke(cmdSelect)
        Try
        ' The row count is captured before any row is added. A new row is later addressed by this
        ' index, so this read must stay ahead of GridRowAdder.
        lngRowCount = RowCountReader.GetLimit(_dataGridView)
        ' The reader is advanced once, so only the first returned record is used.
        DataReaderAdvancer.Invoke(DatabaseModule.Reader)
        ' With no record, the grid is left alone and the initial result is returned after cleanup.
        If ReaderHasRowsChecker.Invoke(DatabaseModule.Reader) Then
            blnNotFound = ResourceReader.ReadInt32(67784) <> 0
            ' VB evaluates the loop bounds once, so the row count is fixed for the scan.
            For intRow = ResourceReader.ReadInt32(67788) To RowCountReader.GetLimit(_dataGridView) - ResourceReader.ReadInt32(67792) Step ResourceReader.ReadInt32(67856)
                ' A row is taken as the same item when one of its cells equals the record's field,
                ' compared through ValuesEqualChecker.
                If ValuesEqualChecker.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), intRow)), ResourceReader.ReadInt32(67796))), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8966))), ResourceReader.ReadInt32(67800) <> 0) Then
                    ' The existing cell value is converted to Double, a stored increment is added,
                    ' and the sum is formatted with the same format string used for new rows.
                    CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), intRow)), ResourceReader.ReadInt32(67804)), SlotHolder026.Execute(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), intRow)), ResourceReader.ReadInt32(67808)))) + ResourceReader.ReadDouble(67812), StringTable2.GetString(10638)))
                    ' The amount is the product of two cells of the row; for example 4 × 2.5 gives
                    ' 10.
                    dblAmount = ValueToDoubleConverter.Invoke(ObjectMultiplier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), intRow)), ResourceReader.ReadInt32(67820))), CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), intRow)), ResourceReader.ReadInt32(67824)))))
                    ' The discount-amount checkbox decides whether the discount cell is subtracted
                    ' directly or treated as a rate.
                    If CheckedStateReader.Invoke(chkDiscountAmount) Then
                        CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), intRow)), ResourceReader.ReadInt32(67828)), ValueSubtractor.Invoke(dblAmount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), intRow)), ResourceReader.ReadInt32(67832)))))
                    Else
                        ' As a rate, the discount is amount × cell ÷ a stored divisor, and the net
                        ' written below is the amount minus that result.
                        dblDiscount = ValueToDoubleConverter.Invoke(ObjectDivider.Invoke(ObjectMultiplier.Invoke(dblAmount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), intRow)), ResourceReader.ReadInt32(67836)))), ResourceReader.ReadInt32(67840)))
                        CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), intRow)), ResourceReader.ReadInt32(67844)), dblAmount - dblDiscount)
                    End If
                    RecalculateTotals()
                    blnNotFound = ResourceReader.ReadInt32(67848) <> 0
                    blnResult = ResourceReader.ReadInt32(67852) <> 0
                    ' Only the first matching row is updated; any later duplicates are left
                    ' unchanged.
                    Exit For
                End If
            Next
            If If(blnNotFound, 1, 0) = ResourceReader.ReadInt32(67860) Then
                ' In quiet mode a row-count comparison can abort the add. That return skips the
                ' common cleanup, so it closes the reader and disposes the command itself.
                If AppFlags.IsQuietMode Then
                    If If(RowCountReader.GetLimit(_dataGridView) < ResourceReader.ReadInt32(67864), 1, 0) = ResourceReader.ReadInt32(67868) Then
                        MessageBoxShower.Invoke(StringTable2.GetString(124311), StringTable2.GetString(3923), ResourceReader.ReadInt32(67872), ResourceReader.ReadInt32(67876))
                        ReaderCloser.Invoke(DatabaseModule.Reader)
                        ObjectDisposer.Invoke(cmdSelect)
                        TextResetter.Invoke(txtBarcode)
                        Holder043.Invoke(txtBarcode)
                        blnResult = ResourceReader.ReadInt32(67880) <> 0
                        Return blnResult
                    End If
                End If
                Dim rowsItems As DataGridViewRowCollection = Holder41.Invoke(_dataGridView)
                ' The cell array's size comes from a stored count. Only the slot holding the old
                ' row count is filled, so the other cells start empty until set below.
                arrCells = ObjectArrayFactory.NewObjectArray(ResourceReader.ReadInt32(67884))
                arrCells(ResourceReader.ReadInt32(67888)) = lngRowCount
                GridRowAdder.Invoke(rowsItems, arrCells)
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67892)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8966))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67896)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8985))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67900)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(9004))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67904)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(124523))))
                ' The value is converted to Double and formatted the same way as the increment
                ' written to an existing row.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67908)), SlotHolder026.Execute(DoubleConverter.Execute(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(9027)))), StringTable2.GetString(10638)))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67912)), StringTable2.GetString(18971))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67916)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18453))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67920)), StringTable2.GetString(10638))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67924)), StringTable2.GetString(12928))
                ' This product reads two cells of the new row, so the assignments that fill those
                ' cells must come before it.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67928)), ObjectMultiplier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67932))), CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67936)))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67940)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18495))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67944)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18510))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(_dataGridView), CInt(lngRowCount))), ResourceReader.ReadInt32(67948)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18529))))
                RecalculateTotals()
                blnResult = ResourceReader.ReadInt32(67952) <> 0
            End If
        End If
        Catch
            ' The shared reader and the command are released before the exception is rethrown. A
            ' bare Throw keeps the original stack trace.
            ReaderCloser.Invoke(DatabaseModule.Reader)
            ObjectDisposer.Invoke(cmdSelect)
            Throw
        End Try
        ReaderCloser.Invoke(DatabaseModule.Reader)
        ObjectDisposer.Invoke(cmdSelect)
        ' On normal completion the barcode box is cleared and then passed to Holder043, after the
        ' reader and command are released.
        SlotHolder075.Invoke(txtBarcode, "")
        Holder043.Invoke(txtBarcode)
        Return blnResult
    End Function

End Class
