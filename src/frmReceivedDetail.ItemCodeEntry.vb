Imports Support

Partial Public Class frmReceivedDetail
    Inherits Form

    ''' <summary>
    ''' Looks up one record by the given filter and merges it into dgvReceived. If a grid row
    ''' already matches the record's key, that row's counter and net amount are updated. Otherwise,
    ''' a new row is appended and filled from the record. Returns the result flag set on whichever
    ''' path ran.
    ''' </summary>
    Private Function LoadReceivedDetail(Optional ByVal filter As String = "") As Boolean
        Dim cmd As OleDb.OleDbCommand
        Dim newRowIndex As Long
        Dim result As Boolean = ResourceReader.ReadInt32(117212) <> 0
        Dim found As Boolean
        Dim rowIndex As Integer
        Dim amount As Double, remaining As Double
        Dim lastIndex As Integer
        Dim values As Object()
        ' cond is reused below for several unrelated tests. Here it picks between two query
        ' templates, using chkOption and AppFlags.IsAlternateMode. Both templates wrap the filter
        ' with the same closing string.
        Dim cond As Boolean = BoolConverter.Invoke(chkOption) And (If(AppFlags.IsAlternateMode, 1, 0) = ResourceReader.ReadInt32(117216))
        If cond Then
            DatabaseModule.SqlText = InstanceHolder095.Call(StringTable2.GetString(123087), filter, StringTable2.GetString(10035))
        Else
            DatabaseModule.SqlText = InstanceHolder095.Call(StringTable2.GetString(123701), filter, StringTable2.GetString(10035))
        End If
        ' The shared connection is opened only when its state equals the stored value. It is never
        ' closed here, so it stays open for later callers.
        cond = CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(117220)
        If cond Then ConnectionOpener.Invoke(DatabaseModule.Connection)
        cmd = OleDbCommandFactory.Invoke()
        CommandConnectionSetter.Invoke(cmd, DatabaseModule.Connection)
        CommandTextSetter.Invoke(cmd, DatabaseModule.SqlText)
        ' The reader is stored in shared module state and created before the Try. If ExecuteReader
        ' throws, the Finally is never reached.
        DatabaseModule.Reader = CommandReaderExecutor.Invoke(cmd)
        Try
        ' The row limit is read before any row is added. The new-row branch writes every cell at
        ' this index, so it relies on the index pointing at the appended row.
        newRowIndex = RowCountReader.GetLimit(dgvReceived)
        ' The reader is advanced once, so only the first returned record is used. Any further
        ' records are ignored.
        DataReaderAdvancer.Invoke(DatabaseModule.Reader)
        cond = ReaderHasRowsChecker.Invoke(DatabaseModule.Reader)
        If cond Then
            found = ResourceReader.ReadInt32(117224) <> 0
            Dim firstIndex As Integer = ResourceReader.ReadInt32(117228)
            lastIndex = RowCountReader.GetLimit(dgvReceived) - ResourceReader.ReadInt32(117232)
            ' The loop ends with Exit For on the first match. If the grid holds duplicate keys,
            ' only the earliest is updated.
            For rowIndex = firstIndex To lastIndex Step ResourceReader.ReadInt32(117296)
                ' A grid cell is compared with the string form of the record's key field. The
                ' boolean passed last controls how ValuesEqualChecker compares them.
                cond = ValuesEqualChecker.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), rowIndex)), ResourceReader.ReadInt32(117236))),
                                       SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8966))),
                                       ResourceReader.ReadInt32(117240) <> 0)
                If cond Then
                    ' The matched row's counter cell is raised by a fixed double and stored as
                    ' formatted text. It uses the same format string as the new-row price cell.
                    CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), rowIndex)), ResourceReader.ReadInt32(117244)),
                                                  SlotHolder026.Call(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), rowIndex)), ResourceReader.ReadInt32(117248)))) + ResourceReader.ReadDouble(117252),
                                                                     StringTable2.GetString(10638)))
                    ' amount is the product of two cells of the matched row. Both cells must hold
                    ' values that ObjectMultiplier and ValueToDoubleConverter accept.
                    amount = ValueToDoubleConverter.Invoke(ObjectMultiplier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), rowIndex)), ResourceReader.ReadInt32(117260))),
                                                                      CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), rowIndex)), ResourceReader.ReadInt32(117264)))))
                    cond = CheckedStateReader.Invoke(chkMode)
                    ' When chkMode is checked, the net cell becomes amount minus another cell,
                    ' taken as an absolute amount. When it is unchecked, that cell is treated as a
                    ' proportion.
                    If cond Then
                        CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), rowIndex)), ResourceReader.ReadInt32(117268)),
                                                      ValueSubtractor.Invoke(amount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), rowIndex)), ResourceReader.ReadInt32(117272)))))
                    Else
                        ' remaining is amount times a cell value, divided by a stored divisor. For
                        ' example, amount 200 and cell 10 give 2000, which is then divided by that
                        ' divisor. The cell below receives amount minus remaining.
                        remaining = ValueToDoubleConverter.Invoke(ObjectDivider.Invoke(ObjectMultiplier.Invoke(amount, CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), rowIndex)), ResourceReader.ReadInt32(117276)))),
                                                                            ResourceReader.ReadInt32(117280)))
                        CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), rowIndex)), ResourceReader.ReadInt32(117284)), amount - remaining)
                    End If
                    ' Totals are recomputed only after the row's net cell is written, so they
                    ' include it.
                    CalculateReceivedTotals()
                    found = ResourceReader.ReadInt32(117288) <> 0
                    result = ResourceReader.ReadInt32(117292) <> 0
                    Exit For
                End If
            Next
            cond = (If(found, 1, 0) = ResourceReader.ReadInt32(117300))
            If cond Then
                ' In quiet mode, a grid whose row limit fails the threshold test shows a message.
                ' The method then returns without adding the record.
                If AppFlags.IsQuietMode AndAlso (If(RowCountReader.GetLimit(dgvReceived) < ResourceReader.ReadInt32(117304), 1, 0) = ResourceReader.ReadInt32(117308)) Then
                    MessageBoxShower.Invoke(StringTable2.GetString(124311), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(117312), MessageBoxButtons), CType(ResourceReader.ReadInt32(117316), MessageBoxIcon))
                    ' This early path does its own cleanup and progress reset, because the Return
                    ' skips the lines after the Try. The Finally block still runs after this
                    ' Return.
                    ReaderCloser.Invoke(DatabaseModule.Reader)
                    ObjectDisposer.Invoke(cmd)
                    TextResetter.Invoke(ctlProgress)
                    Holder043.Invoke(ctlProgress)
                    result = ResourceReader.ReadInt32(117320) <> 0
                    Return result
                End If
                Dim rows As DataGridViewRowCollection = Holder41.Invoke(dgvReceived)
                ' The array is sized from a stored count. Only one slot is seeded with
                ' newRowIndex, and the rest stay Nothing until the cells below are written.
                values = ObjectArrayFactory.NewObjectArray(ResourceReader.ReadInt32(117324))
                values(ResourceReader.ReadInt32(117328)) = newRowIndex
                GridRowAdder.Invoke(rows, values)
                ' Cells of the new row are filled by field name from the same current record used
                ' for the comparison above.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117332)),
                                              SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8966))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117336)),
                                              SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8985))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117340)),
                                              SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(9004))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117344)),
                                              SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(124523))))
                ' This numeric field is converted to double and formatted with the same string
                ' used for the matched-row counter.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117348)),
                                              SlotHolder026.Call(DoubleConverter.Call(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(9027)))), StringTable2.GetString(10638)))
                ' These cells receive fixed texts rather than record fields, so a new row always
                ' starts with the same defaults.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117352)),
                                              StringTable2.GetString(18971))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117356)),
                                              SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18453))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117360)),
                                              StringTable2.GetString(10638))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117364)),
                                              StringTable2.GetString(12928))
                ' This cell reads two cells of the new row. It therefore uses whatever those cells
                ' hold after the writes above.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117368)),
                                              ObjectMultiplier.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117372))),
                                                                  CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117376)))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117380)),
                                              SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18495))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117384)),
                                              SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18510))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvReceived), CInt(newRowIndex))), ResourceReader.ReadInt32(117388)),
                                              SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18529))))
                ' Totals run after every cell of the new row is written.
                CalculateReceivedTotals()
                result = ResourceReader.ReadInt32(117392) <> 0
            End If
        End If
        Finally
            ' The Finally closes the shared reader and disposes the command on every path,
            ' including exceptions thrown inside the Try.
            ReaderCloser.Invoke(DatabaseModule.Reader)
            ObjectDisposer.Invoke(cmd)
        End Try
        ' The progress control is cleared only when the method completes normally. An exception
        ' leaves its text as it was.
        SlotHolder075.Invoke(ctlProgress, "")
        Holder043.Invoke(ctlProgress)
        Return result
    End Function

End Class
