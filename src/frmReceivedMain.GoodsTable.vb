' Builds the form's twelve-column DataTable from a SQL query, then refreshes the controls around
' the grid. The query text is assembled into DatabaseModule.SqlText from string-table fragments,
' the current record id and the formatted DatabaseModule.StartTime and EndTime. It is then run on
' the shared DatabaseModule.Connection through DatabaseModule.Command and Reader. Each reader row
' becomes one table row. Afterwards the search box, the row-count label and its picture, the grid
' selection mode and the edit and delete buttons are reset, and the new table is stored in
' _receivedTable and returned.
Imports Support

Partial Public Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller values 0 and 1 produce queries that differ only in their final fragment. Any
    ''' other caller value skips the Select Case, so the query runs with just the base text set on
    ''' the next line.
    ''' </summary>
    Private Function BuildReceivedTable(Optional caller As Byte = 0) As DataTable
        ' The base text is written into the shared SqlText first, because each case copies SqlText
        ' into the fragment array before overwriting it with the joined result.
        DatabaseModule.SqlText = StringTable2.GetString(251380)
        Dim rowCount As Long
        Dim sqlParts As String()
        Select Case caller
            Case 0
                sqlParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(124196))
                sqlParts(ResourceReader.ReadInt32(124200)) = DatabaseModule.SqlText
                sqlParts(ResourceReader.ReadInt32(124204)) = StringTable2.GetString(246696)
                ' Both cases put the current record id and both dates into the query text itself
                ' rather than passing them as command parameters.
                sqlParts(ResourceReader.ReadInt32(124208)) = SelfHolder007.Call(RecordStore.Defaults.CurrentId)
                sqlParts(ResourceReader.ReadInt32(124212)) = StringTable2.GetString(246815)
                sqlParts(ResourceReader.ReadInt32(124216)) = StringDateHelpers.FormatDateLong(DatabaseModule.StartTime)
                sqlParts(ResourceReader.ReadInt32(124220)) = StringTable2.GetString(29784)
                sqlParts(ResourceReader.ReadInt32(124224)) = StringDateHelpers.FormatDateLong(DatabaseModule.EndTime)
                sqlParts(ResourceReader.ReadInt32(124228)) = StringTable2.GetString(251020)
                DatabaseModule.SqlText = SharedHolder031.Call(sqlParts)
            Case 1
                sqlParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(124232))
                sqlParts(ResourceReader.ReadInt32(124236)) = DatabaseModule.SqlText
                sqlParts(ResourceReader.ReadInt32(124240)) = StringTable2.GetString(246696)
                sqlParts(ResourceReader.ReadInt32(124244)) = SelfHolder007.Call(RecordStore.Defaults.CurrentId)
                sqlParts(ResourceReader.ReadInt32(124248)) = StringTable2.GetString(246815)
                sqlParts(ResourceReader.ReadInt32(124252)) = StringDateHelpers.FormatDateLong(DatabaseModule.StartTime)
                sqlParts(ResourceReader.ReadInt32(124256)) = StringTable2.GetString(29784)
                sqlParts(ResourceReader.ReadInt32(124260)) = StringDateHelpers.FormatDateLong(DatabaseModule.EndTime)
                sqlParts(ResourceReader.ReadInt32(124264)) = StringTable2.GetString(252838)
                DatabaseModule.SqlText = SharedHolder031.Call(sqlParts)
        End Select
        ' A new table replaces _receivedTable on every call, so a table obtained from an earlier
        ' call is not refilled.
        _receivedTable = DataTableFactory.Invoke()

        ' The same string keys name both these columns and the reader fields read below. The
        ' column types here (two Int32, a String, a DateTime, three String, five Double) must
        ' match the values placed at the corresponding positions of the row array.
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(241398), TypeFromHandleResolver.Call(Int32Ref.GetInt32TypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(27341), TypeFromHandleResolver.Call(Int32Ref.GetInt32TypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(235954), TypeFromHandleResolver.Call(StringRef.GetStringTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(235996), TypeFromHandleResolver.Call(DateTimeRef.GetDateTimeTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(232424), TypeFromHandleResolver.Call(StringRef.GetStringTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(8985), TypeFromHandleResolver.Call(StringRef.GetStringTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(9004), TypeFromHandleResolver.Call(StringRef.GetStringTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(9027), TypeFromHandleResolver.Call(DoubleRef.GetDoubleTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(18436), TypeFromHandleResolver.Call(DoubleRef.GetDoubleTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(32664), TypeFromHandleResolver.Call(DoubleRef.GetDoubleTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(32714), TypeFromHandleResolver.Call(DoubleRef.GetDoubleTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(137844), TypeFromHandleResolver.Call(DoubleRef.GetDoubleTypeHandle()))

        Dim values As Object()
        ' The connection is opened only when its state, cast to an integer, equals the stored
        ' value. In any other state it is used as found.
        Dim flag As Boolean = CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(124268)
        If flag Then ConnectionOpener.Invoke(DatabaseModule.Connection)
        ' Command and Reader are shared module fields, so another query started on this connection
        ' before the Finally block runs would overwrite them.
        DatabaseModule.Command = ConnectionCommandFactory.Invoke(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = CommandReaderExecutor.Invoke(DatabaseModule.Command)
        Try
        ' The counter is advanced once per Read call, whether or not the HasRows check below
        ' passes.
        rowCount = ResourceReader.ReadInt32(124272)
        While DataReaderAdvancer.Invoke(DatabaseModule.Reader)
            ' The flag is reused here: it now tracks the reader's HasRows result rather than the
            ' connection check.
            flag = ReaderHasRowsChecker.Invoke(DatabaseModule.Reader)
            If flag Then
                Dim rows As DataRowCollection = CommentHolder.Invoke(_receivedTable)
                values = ObjectArrayFactory.NewObjectArray(ResourceReader.ReadInt32(124276))
                values(ResourceReader.ReadInt32(124280)) = Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(241398))
                values(ResourceReader.ReadInt32(124284)) = Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(27341))
                ' The string columns pass through SelfHolder134 before they are stored, while the
                ' integer, date and double fields are stored exactly as read.
                values(ResourceReader.ReadInt32(124288)) = SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(235954)))
                values(ResourceReader.ReadInt32(124292)) = Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(235996))
                values(ResourceReader.ReadInt32(124296)) = SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(232424)))
                values(ResourceReader.ReadInt32(124300)) = SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8985)))
                values(ResourceReader.ReadInt32(124304)) = SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(9004)))
                values(ResourceReader.ReadInt32(124308)) = Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(9027))
                values(ResourceReader.ReadInt32(124312)) = Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18436))
                values(ResourceReader.ReadInt32(124316)) = Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(32664))
                values(ResourceReader.ReadInt32(124320)) = Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(32714))
                values(ResourceReader.ReadInt32(124324)) = Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(137844))
                ' The array positions come from stored indices, and they must line up with the
                ' column order defined above or the row add fails on type conversion.
                DataRowAdder.Invoke(rows, values)
            End If
            rowCount = rowCount + ResourceReader.ReadInt32(124328)
        End While
        Finally
            ' Runs even when a row add throws, so the reader is closed and the command disposed.
            ' The connection itself is left open.
            ReaderCloser.Invoke(DatabaseModule.Reader)
            ObjectDisposer.Invoke(DatabaseModule.Command)
        End Try
        ' The search box is cleared so the new table is not shown with a stale filter text.
        SlotHolder075.Invoke(txtSearch, "")
        Holder043.Invoke(txtSearch)
        ' The label text is the row count placed between two string-table fragments.
        ControlTextSetter.Invoke(lblRowCount, InstanceHolder095.Call(StringTable2.GetString(29531), SlotHolder009.Call(rowCount), StringTable2.GetString(29550)))
        ' The picture is placed after the label's right edge plus a stored gap. This must follow
        ' the text update so the label's current width is used.
        ControlLeftSetter.Invoke(picRowCount, ControlLeftReader.Invoke(lblRowCount) + ControlWidthReader.Invoke(lblRowCount) + ResourceReader.ReadInt32(124332))
        ' The grid's multi-select option and the enabled state of both buttons come from stored
        ' integers, where any nonzero value means true.
        RowMultiSelectOptionSetter.Invoke(SelectionOptionsReader.Invoke(gridReceived), ResourceReader.ReadInt32(124336) <> 0)
        EnabledStateSetter.Invoke(btnEdit, ResourceReader.ReadInt32(124340) <> 0)
        EnabledStateSetter.Invoke(btnDelete, ResourceReader.ReadInt32(124344) <> 0)
        Return _receivedTable
    End Function

End Class
