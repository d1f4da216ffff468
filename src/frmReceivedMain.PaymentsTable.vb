' Builds the form's received-payments DataTable from a SQL query and then refreshes the controls
' around the grid. The SQL text, command, reader and connection are shared fields on
' DatabaseModule, so this method overwrites whatever another caller left in them. The query runs
' over the date range in DatabaseModule.StartTime and EndTime, and each row it returns is copied
' into a five-column table. Afterwards the search box, the count label and the option controls are
' reset.
Imports Support

Partial Public Class frmReceivedMain
    Inherits Form

    ''' <summary>
    ''' The table is returned and is also kept in _receivedTable. The number argument is only used
    ''' in the first branch of the Mode check.
    ''' </summary>
    Private Function BuildReceivedTable(Optional kind As Byte = 0, Optional number As Integer = 0) As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(253052)
        Dim rowCount As Long
        Dim sqlParts As String()
        Dim rowValues As Object()

        ' If kind matches no case, SqlText stays as the base query with no date filter appended.
        Select Case kind
            Case ResourceReader.ReadInt32(124484)
                ' The Mode test picks between a query that has number spliced in ahead of the date
                ' range and one that filters on the date range only.
                If If(AppFlags.Mode = ResourceReader.ReadInt32(124488), 1, 0) = ResourceReader.ReadInt32(124492) Then
                    sqlParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(124496))
                    sqlParts(ResourceReader.ReadInt32(124500)) = DatabaseModule.SqlText
                    sqlParts(ResourceReader.ReadInt32(124504)) = StringTable2.GetString(83023)
                    sqlParts(ResourceReader.ReadInt32(124508)) = SelfHolder007.Call(number)
                    sqlParts(ResourceReader.ReadInt32(124512)) = StringTable2.GetString(253696)
                    sqlParts(ResourceReader.ReadInt32(124516)) = StringDateHelpers.FormatDateLong(DatabaseModule.StartTime)
                    sqlParts(ResourceReader.ReadInt32(124520)) = StringTable2.GetString(29784)
                    sqlParts(ResourceReader.ReadInt32(124524)) = StringDateHelpers.FormatDateLong(DatabaseModule.EndTime)
                    sqlParts(ResourceReader.ReadInt32(124528)) = StringTable2.GetString(253842)
                    ' SharedHolder031 joins the fragments, and the result replaces the base text
                    ' held in SqlText.
                    DatabaseModule.SqlText = SharedHolder031.Call(sqlParts)
                Else
                    sqlParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(124532))
                    sqlParts(ResourceReader.ReadInt32(124536)) = DatabaseModule.SqlText
                    sqlParts(ResourceReader.ReadInt32(124540)) = StringTable2.GetString(253986)
                    sqlParts(ResourceReader.ReadInt32(124544)) = StringDateHelpers.FormatDateLong(DatabaseModule.StartTime)
                    sqlParts(ResourceReader.ReadInt32(124548)) = StringTable2.GetString(29784)
                    sqlParts(ResourceReader.ReadInt32(124552)) = StringDateHelpers.FormatDateLong(DatabaseModule.EndTime)
                    sqlParts(ResourceReader.ReadInt32(124556)) = StringTable2.GetString(253842)
                    DatabaseModule.SqlText = SharedHolder031.Call(sqlParts)
                End If
        End Select

        ' A new table is created on every call, so _receivedTable no longer points to the previous
        ' one.
        _receivedTable = DataTableFactory.Invoke()
        ' The same string keys name these columns and the reader fields read below, so renaming
        ' one side means renaming the other.
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(241398), TypeFromHandleResolver.Call(Int32Ref.GetInt32TypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(235954), TypeFromHandleResolver.Call(StringRef.GetStringTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(235996), TypeFromHandleResolver.Call(DateTimeRef.GetDateTimeTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(11681), TypeFromHandleResolver.Call(StringRef.GetStringTypeHandle()))
        DataColumnAdder.Invoke(DataTableColumnsGetter.Invoke(_receivedTable), StringTable2.GetString(27584), TypeFromHandleResolver.Call(DoubleRef.GetDoubleTypeHandle()))

        ' The connection is opened only when its state equals the value read here. Otherwise the
        ' open shared connection is reused.
        If ConnectionStateReader.Invoke(DatabaseModule.Connection) = ResourceReader.ReadInt32(124560) Then ConnectionOpener.Invoke(DatabaseModule.Connection)
        DatabaseModule.Command = ConnectionCommandFactory.Invoke(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = CommandReaderExecutor.Invoke(DatabaseModule.Command)
        Try
        rowCount = ResourceReader.ReadInt32(124564)

        ' rowCount grows on every successful Read, even when the HasRows check fails and no row is
        ' added.
        While DataReaderAdvancer.Invoke(DatabaseModule.Reader)
            If ReaderHasRowsChecker.Invoke(DatabaseModule.Reader) Then
                Dim rows As DataRowCollection = CommentHolder.Invoke(_receivedTable)
                rowValues = ObjectArrayFactory.NewObjectArray(ResourceReader.ReadInt32(124568))
                rowValues(ResourceReader.ReadInt32(124572)) = Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(241398))
                ' Both string fields pass through SelfHolder134 before they are stored. The other
                ' three are stored as read.
                rowValues(ResourceReader.ReadInt32(124576)) = SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(235954)))
                rowValues(ResourceReader.ReadInt32(124580)) = Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(235996))
                rowValues(ResourceReader.ReadInt32(124584)) = SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(11681)))
                rowValues(ResourceReader.ReadInt32(124588)) = Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(27584))
                DataRowAdder.Invoke(rows, rowValues)
            End If
            rowCount += ResourceReader.ReadInt32(124592)
        End While

        Finally
            ' Because these run in Finally, the reader is closed and the command disposed even if
            ' filling rows throws. The shared connection is left open.
            ReaderCloser.Invoke(DatabaseModule.Reader)
            ObjectDisposer.Invoke(DatabaseModule.Command)
        End Try
        SlotHolder075.Invoke(txtSearch, "")
        Holder043.Invoke(txtSearch)
        ' The label shows rowCount between two fixed text fragments.
        ControlTextSetter.Invoke(lblCount, InstanceHolder095.Call(StringTable2.GetString(29531), SlotHolder009.Call(rowCount), StringTable2.GetString(29550)))
        ' This must run after the label text is set, so that lblBesideCount sits just past
        ' lblCount's new right edge plus a fixed gap.
        ControlLeftSetter.Invoke(lblBesideCount, ControlLeftReader.Invoke(lblCount) + ControlWidthReader.Invoke(lblCount) + ResourceReader.ReadInt32(124596))
        RowMultiSelectOptionSetter.Invoke(SelectionOptionsReader.Invoke(grdReceived), ResourceReader.ReadInt32(124600) <> 0)
        EnabledStateSetter.Invoke(ctlFirstOption, ResourceReader.ReadInt32(124604) <> 0)
        EnabledStateSetter.Invoke(ctlSecondOption, ResourceReader.ReadInt32(124608) <> 0)
        Return _receivedTable
    End Function

End Class
