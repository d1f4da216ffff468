' Deletes the focused received record after confirmation, and reloads the grid through a
' date-filter dialog. The delete handler reads an identifier and a display number from the focused
' row and stops if a count query on the identifier exceeds a threshold. After confirmation it runs
' one built statement per reader row, then two statements keyed on the identifier, and finally
' updates the grid and count labels. Both handlers share DatabaseModule state.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports Support
Partial Public Class frmReceivedMain
    Inherits Form

    ''' <summary>
    ''' Any exception after the quiet-mode check is caught by the outer Catch and shown in a message
    ''' box.
    ''' </summary>
    Private Sub DeleteReceivedRecord(sender As Object, e As EventArgs) Handles DeleteItem.Click
        Dim VNo As String, RecID As Long, rst As Byte, StrSQL As String
        Dim cmd As OleDbCommand, SqlParts() As String
        If ViewRowCountReader.Invoke(gvReceived) = ResourceReader.ReadInt32(123536) Then Exit Sub
        If AppFlags.IsQuietMode Then
            MessageBoxShower.Invoke(StringTable2.GetString(31967), StringTable2.GetString(9311), ResourceReader.ReadInt32(123540), ResourceReader.ReadInt32(123544)) : Exit Sub
        End If
        Try
            ' RecID feeds every query below, while VNo appears only in the messages shown to the
            ' user.
            RecID = ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(RowCellValueReader.Invoke(gvReceived, FocusedRowHandleReader.Invoke(gvReceived), CypressHolder.Invoke(UnitHolder.Invoke(gvReceived), StringTable2.GetString(241398)))))
            VNo = SelfHolder134.Invoke(RowCellValueReader.Invoke(gvReceived, FocusedRowHandleReader.Invoke(gvReceived), CypressHolder.Invoke(UnitHolder.Invoke(gvReceived), StringTable2.GetString(235954))))
            If RecID = ResourceReader.ReadInt32(123548) Then Exit Sub
            Holder043.Invoke(gcReceived)
            StrSQL = InstanceHolder095.Execute(StringTable2.GetString(248928), SlotHolder009.Execute(RecID), StringTable2.GetString(249342))
            Try
                ' A count above the threshold blocks the delete and names the record by VNo. A
                ' failing count query is reported separately and also stops the delete.
                If QueryRecordCounter.Invoke(_database, StrSQL) > ResourceReader.ReadInt32(123552) Then
                    MessageBoxShower.Invoke(InstanceHolder095.Execute(StringTable2.GetString(73852), VNo, StringTable2.GetString(136272)), StringTable2.GetString(3923), ResourceReader.ReadInt32(123556), ResourceReader.ReadInt32(123560))
                    Exit Sub
                End If
            Catch ex As Exception
                MessageBoxShower.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(3688), ResourceReader.ReadInt32(123564), ResourceReader.ReadInt32(123568))
                Exit Sub
            End Try
            ' The database is not changed until the dialog result matches the expected button
            ' value.
            rst = CByte(DefaultButtonMessageBoxShower.Invoke(DayHolder.Execute(StringTable2.GetString(249409), VNo), StringTable2.GetString(32208), ResourceReader.ReadInt32(123572), ResourceReader.ReadInt32(123576), ResourceReader.ReadInt32(123580)))
            If rst = ResourceReader.ReadInt32(123584) Then
                DatabaseModule.SqlText = DayHolder.Execute(StringTable2.GetString(249512), SlotHolder009.Execute(RecID))
                If ConnectionStateReader.Invoke(DatabaseModule.Connection) = ResourceReader.ReadInt32(123588) Then ConnectionOpener.Invoke(DatabaseModule.Connection)
                cmd = OleDbCommandFactory.Invoke()
                CommandConnectionSetter.Invoke(cmd, DatabaseModule.Connection)
                CommandTextSetter.Invoke(cmd, DatabaseModule.SqlText)
                DatabaseModule.Reader = CommandReaderExecutor.Invoke(cmd)
                Try
                ' Each row read produces one statement built from five slots: fixed text, the
                ' row's amount as text, more fixed text, the row's second field as a number, and
                ' an empty tail. SharedHolder031 joins the slots before the statement runs.
                While DataReaderAdvancer.Invoke(DatabaseModule.Reader)
                    SqlParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(123592))
                    SqlParts(ResourceReader.ReadInt32(123596)) = StringTable2.GetString(32342)
                    SqlParts(ResourceReader.ReadInt32(123600)) = AmountToTextConverter.Invoke(DoubleConverter.Execute(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18436)))))
                    SqlParts(ResourceReader.ReadInt32(123604)) = StringTable2.GetString(32439)
                    SqlParts(ResourceReader.ReadInt32(123608)) = SlotHolder009.Execute(ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(24248)))))
                    SqlParts(ResourceReader.ReadInt32(123612)) = ""
                    DatabaseModule.SqlText = SharedHolder031.Execute(SqlParts)
                    SqlStatementRunner.Invoke(_database, DatabaseModule.SqlText)
                End While
                Finally
                ' Closing the reader in Finally releases it even when a statement for one of the
                ' rows throws.
                ReaderCloser.Invoke(DatabaseModule.Reader)
                End Try
                StrSQL = DayHolder.Execute(StringTable2.GetString(249615), SlotHolder009.Execute(RecID))
                ' The second statement and the receipt dialog run only when this statement reports
                ' success.
                If SqlStatementRunner.Invoke(_database, StrSQL) Then
                    StrSQL = DayHolder.Execute(StringTable2.GetString(240588), SlotHolder009.Execute(RecID))
                    SqlStatementRunner.Invoke(_database, StrSQL)
                    ModalDialogShower.Invoke(ReportContext.ActiveDocument.ReceiptForm)
                End If
                GridViewRowDeleter.Invoke(gvReceived, FocusedRowHandleReader.Invoke(gvReceived))
                ControlTextSetter.Invoke(lblCount, InstanceHolder095.Execute(StringTable2.GetString(29531), SelfHolder007.Execute(ViewRowCountReader.Invoke(gvReceived)), StringTable2.GetString(29550)))
                ' This keeps the tail label just after the count text. For example, if lblCount
                ' has Left 10 and Width 50, the tail starts at 60 plus the configured gap.
                ControlLeftSetter.Invoke(lblCountTail, ControlLeftReader.Invoke(lblCount) + ControlWidthReader.Invoke(lblCount) + ResourceReader.ReadInt32(123616))
            End If
        Catch ex As Exception
            MessageBoxShower.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(3688), ResourceReader.ReadInt32(123564), ResourceReader.ReadInt32(123568))
        End Try
    End Sub

    Private Sub FilterByDateRange(sender As Object, e As EventArgs) Handles FilterDateBtn.Click
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.SummaryForm)
        ' Reloading is skipped when the initialization flag, mapped to 1 or 0, equals the
        ' configured value.
        If If(DatabaseModule.IsInitialized, 1, 0) = ResourceReader.ReadInt32(123620) Then Exit Sub
        ' Masking with &HFF keeps the value between 0 and 255, so CByte cannot overflow. For
        ' example, &H1FF becomes 255.
        GridBinder.Invoke(gcReceived, LoadReceivedList(CByte(ResourceReader.ReadInt32(123624) And &HFF)))
        ConfigureGridColumns()
        LayoutPerformer.Invoke(Me)
    End Sub
End Class
