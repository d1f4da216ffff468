Imports System.Data.OleDb
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits Form

    ''' <summary>
    ''' Looks up one item code and then either changes the first grid line whose cell matches the
    ''' record or appends a new line filled from the record, recalculating totals either way. The
    ''' Boolean result starts as a flag read from the resource table, and each path overwrites it
    ''' with another stored flag, so its meaning on each path rests on those stored values.
    ''' </summary>
    Private Function SaveInvoiceDetail2(Optional itemCode As String = "") As Boolean
        ' This starting value is what comes back on any path that sets no other flag, such as a
        ' query that returns no record.
        Dim result As Boolean = (ResourceReader.ReadInt32(67956) <> 0)

        ' Single quotes in the code are doubled, so a code like AB'1 becomes AB''1 and stays one
        ' literal inside the quoted SQL text; the text is kept in the shared
        ' DatabaseModule.SqlText, and the command below reads it from there.
        DatabaseModule.SqlText = InstanceHolder095.Execute(StringTable2.GetString(123701), Replace(itemCode, "'", "''"), StringTable2.GetString(10035))

        ' The shared connection is opened only when its state matches the stored value; otherwise
        ' it is used as it is.
        If ConnectionStateReader.Invoke(DatabaseModule.Connection) = ResourceReader.ReadInt32(67960) Then
            ConnectionOpener.Invoke(DatabaseModule.Connection)
        End If

        ' The command's connection and text are set before CommandReaderExecutor runs it, and the
        ' reader is kept in the shared DatabaseModule.Reader so that both exits and the Catch can
        ' close it.
        Dim command As OleDbCommand = OleDbCommandFactory.Invoke()
        CommandConnectionSetter.Invoke(command, DatabaseModule.Connection)
        CommandTextSetter.Invoke(command, DatabaseModule.SqlText)
        DatabaseModule.Reader = CommandReaderExecutor.Invoke(command)
        ' From here on, anything thrown closes the reader and disposes the command in the Catch
        ' before it is rethrown.
        Try
        ' Taken before the reader is advanced and before any row is added: the append path
        ' addresses the new row's cells by this count, so the added row must land at that index.
        Dim rowCount As Long = RowCountReader.GetLimit(Me._dataGridView)
        ' The reader is advanced once, so only the first record it returns is compared or copied.
        DataReaderAdvancer.Invoke(DatabaseModule.Reader)

        ' With no record, the grid is left unchanged and the starting result is returned after the
        ' cleanup at the end.
        If ReaderHasRowsChecker.Invoke(DatabaseModule.Reader) Then
            Dim itemFound As Boolean = (ResourceReader.ReadInt32(67964) <> 0)
            ' The bounds and the step come from the table, and the upper limit is taken again from
            ' the grid here, after rowCount was read.
            For rowIndex As Integer = ResourceReader.ReadInt32(67968) To RowCountReader.GetLimit(Me._dataGridView) - ResourceReader.ReadInt32(67972) Step ResourceReader.ReadInt32(68036)

                ' A row matches when ValuesEqualChecker finds the row's cell at the stored column
                ' index equal to the record's field under string 8966; its third argument is a
                ' stored flag.
                If ValuesEqualChecker.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), rowIndex)), ResourceReader.ReadInt32(67976))), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8966))), ResourceReader.ReadInt32(67980) <> 0) Then
                    ' One cell of the matched row is set to another cell's value plus a stored
                    ' double, formatted with pattern 10638, the same pattern the discount boxes
                    ' use.
                    CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), rowIndex)), ResourceReader.ReadInt32(67984)), SlotHolder026.Execute(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), rowIndex)), ResourceReader.ReadInt32(67988)))) + ResourceReader.ReadDouble(67992), StringTable2.GetString(10638)))
                    ' amount is the product of two of the row's cells, read after the update
                    ' above, so if either index is the updated cell, its new value is used.
                    Dim amount As Double = ValueToDoubleConverter.Invoke(ObjectMultiplier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), rowIndex)), ResourceReader.ReadInt32(68000))), CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), rowIndex)), ResourceReader.ReadInt32(68004)))))
                    ' FCP's state, read through CheckedStateReader, decides how amount is turned
                    ' into the value stored in the line.
                    If CheckedStateReader.Invoke(Me.FCP) Then
                        ' On this branch another cell's value is simply subtracted from amount.
                        CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), rowIndex)), ResourceReader.ReadInt32(68008)), ValueSubtractor.Invoke(amount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), rowIndex)), ResourceReader.ReadInt32(68012)))))
                    Else
                        ' On this branch the deduction is amount times a cell's value divided by a
                        ' stored divisor d: for amount 200 and a cell of 10, it is 2000 / d.
                        Dim deduction As Double = ValueToDoubleConverter.Invoke(ObjectDivider.Invoke(ObjectMultiplier.Invoke(amount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), rowIndex)), ResourceReader.ReadInt32(68016)))), ResourceReader.ReadInt32(68020)))
                        CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), rowIndex)), ResourceReader.ReadInt32(68024)), amount - deduction)
                    End If
                    ' Totals are recalculated at once, while the reader is still open.
                    RecalculateTotals()
                    itemFound = (ResourceReader.ReadInt32(68028) <> 0)
                    result = (ResourceReader.ReadInt32(68032) <> 0)
                    ' Exit For stops the scan at the first match, so only the first of several
                    ' lines with the same code is updated.
                    Exit For
                End If
            Next

            ' itemFound keeps its starting flag unless the loop matched, and comparing it with the
            ' stored value decides whether the record is appended.
            If If(itemFound, 1, 0) = ResourceReader.ReadInt32(68040) Then

                ' In quiet mode, when the grid-size comparison gives the stored value, the item is
                ' refused with a message instead of being appended.
                If AppFlags.IsQuietMode AndAlso If(RowCountReader.GetLimit(Me._dataGridView) < ResourceReader.ReadInt32(68044), 1, 0) = ResourceReader.ReadInt32(68048) Then
                    ' This path returns early, so it closes the reader, disposes the command and
                    ' resets the item code box itself instead of reaching the cleanup at the end.
                    MessageBoxShower.Invoke(StringTable2.GetString(124311), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(68052), MessageBoxButtons), CType(ResourceReader.ReadInt32(68056), MessageBoxIcon))
                    ReaderCloser.Invoke(DatabaseModule.Reader)
                    ObjectDisposer.Invoke(command)
                    TextResetter.Invoke(Me.txtItemCode)
                    Holder043.Invoke(Me.txtItemCode)

                    result = (ResourceReader.ReadInt32(68060) <> 0)
                    Return result
                End If
                'add updated items
                Dim rows As DataGridViewRowCollection = Holder41.Invoke(Me._dataGridView)
                ' The new row starts as an object array of stored length with rowCount in one
                ' slot; the other cells are filled one by one below.
                Dim rowValues As Object() = ObjectArrayFactory.NewObjectArray(ResourceReader.ReadInt32(68064))

                rowValues(ResourceReader.ReadInt32(68068)) = rowCount
                GridRowAdder.Invoke(rows, rowValues)
                ' Each of these cells is copied from a field of the current record, and the new
                ' row is addressed by rowCount.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68072)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8966))))

                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68076)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8985))))

                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68080)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(9004))))

                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68084)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(124523))))

                ' This field is converted to a double and formatted with the shared pattern before
                ' it is stored.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68088)), SlotHolder026.Execute(DoubleConverter.Execute(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(9027)))), StringTable2.GetString(10638)))
                ' These cells get fixed strings from the string table; no field of the record is
                ' read.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68092)), StringTable2.GetString(18971))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68096)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18453))))

                ' This cell gets the format pattern's own text as its value.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68100)), StringTable2.GetString(10638))

                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68104)), StringTable2.GetString(12928))

                ' Computed from two cells of the same new row, so both must be filled above this
                ' line.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68108)), ObjectMultiplier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68112))), CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68116)))))

                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68120)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18495))))

                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68124)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18510))))

                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(Me._dataGridView), CInt(rowCount))), ResourceReader.ReadInt32(68128)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18529))))
                ' Totals are recalculated so that they include the appended line.
                RecalculateTotals()
                result = (ResourceReader.ReadInt32(68132) <> 0)
            End If
        End If
        Catch
            ' The same cleanup as the normal exit, after which Throw with no operand rethrows the
            ' original exception with its stack.
            ReaderCloser.Invoke(DatabaseModule.Reader)
            ObjectDisposer.Invoke(command)
            Throw
        End Try

        ' On the normal exit the reader is closed and the command disposed only after the grid has
        ' been updated from the record.
        ReaderCloser.Invoke(DatabaseModule.Reader)
        ObjectDisposer.Invoke(command)
        ' The item code box is emptied and passed to Holder043, ready for the next code.
        SlotHolder075.Invoke(Me.txtItemCode, "")
        Holder043.Invoke(Me.txtItemCode)
        Return result
    End Function
End Class
