' Deletes the selected sales rows from a cash grid along with their database records, and reacts
' to a paid check box changing. The delete handler checks the grid and the user's choices first,
' then walks the selected row handles between BeginUpdate and EndUpdate calls. For each row it
' reads the record id, runs dependent statements built from that id through the shared
' DatabaseModule connection and reader, removes the grid row and refreshes the count labels. Rows
' whose record-count check does not match are only counted, and a message is shown afterwards if
' that count exceeds a threshold.
Imports BelriRia.clsDataBase
Imports System.Data.OleDb
Imports System.Math
Imports BelriRia.modGlobale
Imports System
Imports ActiveReports.Export.Pdf
Imports ActiveReports.Export.Excel
Imports System.Security.Cryptography
Imports System.Text
Imports Support

Partial Public Class frmCashMain
    Inherits System.Windows.Forms.Form

    Private Sub DeleteSelectedSales(sender As Object, e As EventArgs) Handles itemDeleteSelect.Click
        Dim recordId As Long
        Dim SM As Long
        Dim rowHandle As Integer
        Dim sql As String
        Dim cmd As OleDbCommand
        Dim parts As String()
        ' Leaves at once when the grid's row count equals the configured value, before any prompt
        ' is shown.
        If ViewRowCountReader.Invoke(CashGridView) = ResourceReader.ReadInt32(16332) Then Exit Sub
        If AppFlags.IsQuietMode Then
            MessageBoxShower.Invoke(StringTable2.GetString(31967), StringTable2.GetString(9311), CType(ResourceReader.ReadInt32(16336), MessageBoxButtons), CType(ResourceReader.ReadInt32(16340), MessageBoxIcon))
            Exit Sub
        End If
        Dim liste As Integer() = SelectedRowHandlesReader.Invoke(CashGridView)
        ' Asks for confirmation only when the number of selected handles is above a threshold; the
        ' reply is compared with a configured value to cancel.
        If Int32ArrayMeter.GetInt32Count(liste) > ResourceReader.ReadInt32(16344) Then
            Dim rep As Byte = CByte(DefaultButtonMessageBoxShower.Invoke(StringTable2.GetString(34148), StringTable2.GetString(32208), CType(ResourceReader.ReadInt32(16348), MessageBoxButtons), CType(ResourceReader.ReadInt32(16352), MessageBoxIcon), CType(ResourceReader.ReadInt32(16356), MessageBoxDefaultButton)))
            If rep = ResourceReader.ReadInt32(16360) Then Exit Sub
        End If
        ' SM starts from a configured value and grows once for each row skipped by the
        ' record-count check.
        SM = ResourceReader.ReadInt32(16364)
        GridViewBeginUpdater.Invoke(CashGridView)

        ' The loop's start, end and step all come from ResourceReader, offset from the length of
        ' the selected-handle array.
        For idx As Integer = Int32ArrayMeter.GetInt32Count(liste) - ResourceReader.ReadInt32(16368) To ResourceReader.ReadInt32(16428) Step ResourceReader.ReadInt32(16424)
            ' Reads the focused row, not the row at idx, in the same column used for the record
            ' id, and ends the whole method when that value matches.
            If ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(RowCellValueReader.Invoke(CashGridView, FocusedRowHandleReader.Invoke(CashGridView), CypressHolder.Invoke(UnitHolder.Invoke(CashGridView), StringTable2.GetString(27322))))) = ResourceReader.ReadInt32(16372) Then Exit Sub
            rowHandle = liste(idx)
            If If(rowHandle < ResourceReader.ReadInt32(16376), 1, 0) <> ResourceReader.ReadInt32(16380) Then Continue For
            recordId = ValueToLongConverter.Invoke(GridViewCellValueReader.Invoke(CashGridView, rowHandle, StringTable2.GetString(27322)))
            sql = InstanceHolder095.Apply(StringTable2.GetString(34316), SlotHolder009.Apply(recordId), StringTable2.GetString(34710))
            ' Only a record whose counted result matches the configured value has its dependent
            ' rows processed and its grid row deleted.
            If QueryRecordCounter.Invoke(_dataBase, sql) = ResourceReader.ReadInt32(16384) Then
                DatabaseModule.SqlText = DayHolder.Apply(StringTable2.GetString(32243), SlotHolder009.Apply(recordId))
                If CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(16388) Then ConnectionOpener.Invoke(DatabaseModule.Connection)
                cmd = OleDbCommandFactory.Invoke()
                CommandConnectionSetter.Invoke(cmd, DatabaseModule.Connection)
                CommandTextSetter.Invoke(cmd, DatabaseModule.SqlText)
                ' The reader is kept in the shared DatabaseModule.Reader, so it must be closed
                ' before that field is reused.
                DatabaseModule.Reader = CommandReaderExecutor.Invoke(cmd)
                Try
                While DataReaderAdvancer.Invoke(DatabaseModule.Reader)
                    ' Builds one statement per reader row from fixed texts, the formatted amount
                    ' of one column and the numeric value of another, joined by SharedHolder031.
                    parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(16392))
                    parts(ResourceReader.ReadInt32(16396)) = StringTable2.GetString(32342)
                    parts(ResourceReader.ReadInt32(16400)) = AmountToTextConverter.Invoke(DoubleConverter.Apply(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18436)))))
                    parts(ResourceReader.ReadInt32(16404)) = StringTable2.GetString(32439)
                    parts(ResourceReader.ReadInt32(16408)) = SlotHolder009.Apply(ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(24248)))))
                    parts(ResourceReader.ReadInt32(16412)) = ""
                    DatabaseModule.SqlText = SharedHolder031.Apply(parts)
                    SqlStatementRunner.Invoke(_dataBase, DatabaseModule.SqlText)
                End While
                Finally
                ' Runs in Finally so the shared reader is closed even if a statement inside the
                ' loop throws.
                ReaderCloser.Invoke(DatabaseModule.Reader)
                End Try
                sql = DayHolder.Apply(StringTable2.GetString(32478), SlotHolder009.Apply(recordId))
                ' The second statement for this id runs only when the first one reports success.
                If SqlStatementRunner.Invoke(_dataBase, sql) Then
                    sql = DayHolder.Apply(StringTable2.GetString(24399), SlotHolder009.Apply(recordId))
                    SqlStatementRunner.Invoke(_dataBase, sql)
                End If
                GridViewRowDeleter.Invoke(CashGridView, rowHandle)
                ControlTextSetter.Invoke(CountLabel, InstanceHolder095.Apply(StringTable2.GetString(29531), SelfHolder007.Apply(ViewRowCountReader.Invoke(CashGridView)), StringTable2.GetString(29550)))
                ' Keeps the suffix label just to the right of the count label, whose width changes
                ' with the new count text.
                ControlLeftSetter.Invoke(CountSuffixLabel, ControlLeftReader.Invoke(CountLabel) + ControlWidthReader.Invoke(CountLabel) + ResourceReader.ReadInt32(16416))
            Else
                SM = SM + ResourceReader.ReadInt32(16420)
            End If
        Next
        GridViewEndUpdater.Invoke(CashGridView)
        ' Shows the summary message only when SM ends above the threshold.
        If SM > ResourceReader.ReadInt32(16432) Then
            MessageBoxShower.Invoke(StringTable2.GetString(34773), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(16436), MessageBoxButtons), CType(ResourceReader.ReadInt32(16440), MessageBoxIcon))
        End If
    End Sub

    ''' <summary>
    ''' Each change of the paid check box's checked state passes that check box to Holder043.
    ''' </summary>
    Private Sub FocusPaidCheckBox(sender As Object, e As EventArgs) Handles PaidCheckBox.CheckedChanged
        Holder043.Invoke(PaidCheckBox)
    End Sub
End Class
