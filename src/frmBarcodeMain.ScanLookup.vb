' Looks up scanned barcodes in the database and adds matching items to the form's grids, with
' handlers for key presses, cell clicks and search-field entry. Key handlers pass the text of
' Txt_ScanCode to LookupBarcode. If the lookup fails on a key press, frmSearchData is shown
' modally and DatabaseModule.UserName carries its choice back for a second lookup.
' AppFlags.IsLookupPending is set around that dialog and also decides which query template
' LookupBarcode uses. Each path ends by returning focus to Txt_ScanCode.
Imports Support

Partial Public Class frmBarcodeMain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns the configured success flag only when a reader row was added to the grids; otherwise
    ''' it keeps the configured default. Every path closes the shared reader and disposes the
    ''' command, including the early return and the rethrow in Catch.
    ''' </summary>
    Private Function LookupBarcode(Optional barcode As String = "") As Boolean
        Dim cmd As OleDb.OleDbCommand
        Dim rowCount As Long
        Dim result As Boolean = ResourceReader.ReadInt32(5152) <> 0
        Dim found As Boolean
        Dim index As Integer
        Dim lastIndex As Integer
        Dim values As Object()
        ' The template choice depends on AppFlags.IsLookupPending, so a lookup started from the
        ' search dialog's result can run a different query than a direct scan.
        Dim condition As Boolean = BoolConverter.Invoke(ChangeToScanCheck) And (If(AppFlags.IsLookupPending, 1, 0) = ResourceReader.ReadInt32(5156))
        If condition Then
            ' Doubling single quotes keeps a barcode like O'Neil from ending the SQL literal
            ' early. Both branches share the same trailing fragment.
            DatabaseModule.SqlText = InstanceHolder095.Execute(StringTable2.GetString(9471), Replace(barcode, "'", "''"), StringTable2.GetString(10035))
        Else
            DatabaseModule.SqlText = InstanceHolder095.Execute(StringTable2.GetString(10078), Replace(barcode, "'", "''"), StringTable2.GetString(10035))
        End If
        ' The connection is opened only when its state matches the configured value. On any other
        ' state the existing connection is used as is.
        condition = CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(5160)
        If condition Then ConnectionOpener.Invoke(DatabaseModule.Connection)
        cmd = OleDbCommandFactory.Invoke()
        CommandConnectionSetter.Invoke(cmd, DatabaseModule.Connection)
        CommandTextSetter.Invoke(cmd, DatabaseModule.SqlText)
        DatabaseModule.Reader = CommandReaderExecutor.Invoke(cmd)
        Try
        ' The count is taken before any row is added, so it becomes the index of the new row. With
        ' three rows present, the new row is at index 3.
        rowCount = RowCountReader.GetLimit(dgvMain)
        ' Only the first row from the reader is used, even if the query returns more.
        DataReaderAdvancer.Invoke(DatabaseModule.Reader)
        condition = ReaderHasRowsChecker.Invoke(DatabaseModule.Reader)
        If condition Then
            found = ResourceReader.ReadInt32(5164) <> 0
            Dim firstIndex As Integer = ResourceReader.ReadInt32(5168)
            lastIndex = RowCountReader.GetLimit(dgvMain) - ResourceReader.ReadInt32(5172)
            ' Scans the existing listBarcode rows and compares one cell with the reader field used
            ' again when the new row is filled. The first match ends the scan and changes both
            ' found and result.
            For index = firstIndex To lastIndex Step ResourceReader.ReadInt32(5192)
                condition = ValuesEqualChecker.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(listBarcode), index)), ResourceReader.ReadInt32(5176))), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8966))), ResourceReader.ReadInt32(5180) <> 0)
                If condition Then
                    found = ResourceReader.ReadInt32(5184) <> 0
                    result = ResourceReader.ReadInt32(5188) <> 0
                    Exit For
                End If
            Next
            ' Only a found value equal to the configured one leads to adding a row. A row that is
            ' already listed is normally skipped here.
            condition = If(found, 1, 0) = ResourceReader.ReadInt32(5196)
            If condition Then
                If AppFlags.IsQuietMode Then
                    ' In quiet mode, a row count on the configured side of the limit shows a
                    ' message and clears the scan box. It then returns early with its own cleanup,
                    ' so the final cleanup below is never reached.
                    If If(RowCountReader.GetLimit(dgvMain) < ResourceReader.ReadInt32(5200), 1, 0) = ResourceReader.ReadInt32(5204) Then
                        Dim answer As DialogResult = MessageBoxShower.Invoke(StringTable2.GetString(9079), StringTable2.GetString(9311), CType(ResourceReader.ReadInt32(5208), MessageBoxButtons), CType(ResourceReader.ReadInt32(5212), MessageBoxIcon))
                        ReaderCloser.Invoke(DatabaseModule.Reader)
                        ObjectDisposer.Invoke(cmd)
                        TextResetter.Invoke(Txt_ScanCode)
                        Dim focused As Boolean = Holder043.Invoke(Txt_ScanCode)
                        result = ResourceReader.ReadInt32(5216) <> 0
                        Return result
                    End If
                End If
                Dim rows As DataGridViewRowCollection = Holder41.Invoke(dgvMain)
                ' The new row gets one preset value, the pre-add row count, at a configured slot.
                ' Its other cells are filled one by one from reader fields below.
                values = ObjectArrayFactory.NewObjectArray(ResourceReader.ReadInt32(5220))
                values(ResourceReader.ReadInt32(5224)) = rowCount
                GridRowAdder.Invoke(rows, values)
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(listBarcode), CInt(rowCount))), ResourceReader.ReadInt32(5228)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8966))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(listBarcode), CInt(rowCount))), ResourceReader.ReadInt32(5232)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(8985))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(listBarcode), CInt(rowCount))), ResourceReader.ReadInt32(5236)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(9004))))
                ' This cell passes a reader field through DoubleConverter and formats it with a
                ' string-table pattern. A field that cannot be converted raises an exception,
                ' which goes to the Catch below.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(listBarcode), CInt(rowCount))), ResourceReader.ReadInt32(5240)), SlotHolder026.Execute(DoubleConverter.Execute(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(9027)))), StringTable2.GetString(10638)))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(listBarcode), CInt(rowCount))), ResourceReader.ReadInt32(5244)), StringTable2.GetString(9059))
                result = ResourceReader.ReadInt32(5248) <> 0
            End If
        End If
        Catch
            ReaderCloser.Invoke(DatabaseModule.Reader)
            ObjectDisposer.Invoke(cmd)
            ' Rethrowing after cleanup lets the caller see the original error while the reader and
            ' command are still released.
            Throw
        End Try
        ReaderCloser.Invoke(DatabaseModule.Reader)
        ObjectDisposer.Invoke(cmd)
        ' Clears and refocuses the scan box only on the normal path. The quiet-mode exit does the
        ' same itself.
        SlotHolder075.Invoke(Txt_ScanCode, "")
        Holder043.Invoke(Txt_ScanCode)
        Return result
    End Function

    ''' <summary>
    ''' Only a click in the configured column removes a row. The name of the column at the clicked
    ''' index in dgvMain is what RemoveGridRow tests.
    ''' </summary>
    Private Sub HandleGridCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles listBarcode.CellClick
        Dim columnIndex As Integer = CellEventColumnIndexReader.Invoke(e)
        If columnIndex = ResourceReader.ReadInt32(5252) Then
            RemoveGridRow(ColumnNameReader.Invoke(ColumnAtIndexGetter.Invoke(GridColumnsGetter.Invoke(dgvMain), CellEventColumnIndexReader.Invoke(e))))
            Holder043.Invoke(Txt_ScanCode)
        End If
    End Sub

    Private Sub RemoveGridRow(value As String)
        ' Removes dgvMain's current row, not a row picked by the click event. The row goes only
        ' when SlotHolder106's comparison of the column name against a string-table entry returns
        ' the configured value.
        If SlotHolder106.Execute(value, StringTable2.GetString(9452), ResourceReader.ReadInt32(5256) <> 0) = ResourceReader.ReadInt32(5260) Then GridRowRemover.Invoke(Holder41.Invoke(dgvMain), CurrentRowReader.Invoke(dgvMain))
        Holder043.Invoke(Txt_ScanCode)
    End Sub

    Private Sub HandleKeyDownLookup(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If CInt(KeyCodeReader.Invoke(e)) = ResourceReader.ReadInt32(5264) Then
            LookupBarcode(ControlTextGetter.Invoke(Txt_ScanCode))
            ' UserName is also used to carry the search dialog's result, so it is cleared to keep
            ' a stale choice out of a later lookup.
            DatabaseModule.UserName = ""
        End If
        Holder043.Invoke(Txt_ScanCode)
    End Sub

    Private Sub OnSearchEnter(sender As Object, e As EventArgs) Handles txtSearch.Enter
        StringDateHelpers.ClearInputLanguages()
    End Sub

    Private Sub HandleNoOpEvent(sender As Object, e As EventArgs)
    End Sub

    Private Sub HandleKeyPressInput(sender As Object, e As KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Empty input, or input whose length equals the configured value, makes the key press do
        ' nothing.
        Dim condition As Boolean = SlotHolder106.Execute(SelfHolder042.Execute(ControlTextGetter.Invoke(Txt_ScanCode)), "", ResourceReader.ReadInt32(5268) <> 0) = ResourceReader.ReadInt32(5272) Or DoubleConverter.Execute(SelfHolder042.Execute(SelfHolder007.Execute(TextLengthReader.Invoke(ControlTextGetter.Invoke(Txt_ScanCode))))) = ResourceReader.ReadDouble(5276)
        If condition Then
        Else
            condition = InstanceHolder023.Invoke(e) = ResourceReader.ReadInt32(5284)
            If condition Then
                ' Marking the key press handled stops the control from also processing the
                ' triggering character.
                KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(5288) <> 0)
                ' These three calls take the Replace argument shape: text, a string-table entry,
                ' an empty replacement, start, count and compare mode. They remove each entry from
                ' the scan text before it is looked up.
                SlotHolder075.Invoke(Txt_ScanCode, FiscalYearHolder.Execute(SelfHolder042.Execute(ControlTextGetter.Invoke(Txt_ScanCode)), StringTable2.GetString(232), "", ResourceReader.ReadInt32(5292), ResourceReader.ReadInt32(5296), CType(ResourceReader.ReadInt32(5300), CompareMethod)))
                SlotHolder075.Invoke(Txt_ScanCode, FiscalYearHolder.Execute(SelfHolder042.Execute(ControlTextGetter.Invoke(Txt_ScanCode)), StringTable2.GetString(10647), "", ResourceReader.ReadInt32(5304), ResourceReader.ReadInt32(5308), CType(ResourceReader.ReadInt32(5312), CompareMethod)))
                SlotHolder075.Invoke(Txt_ScanCode, FiscalYearHolder.Execute(SelfHolder042.Execute(ControlTextGetter.Invoke(Txt_ScanCode)), StringTable2.GetString(10650), "", ResourceReader.ReadInt32(5316), ResourceReader.ReadInt32(5320), CType(ResourceReader.ReadInt32(5324), CompareMethod)))
                condition = LookupBarcode(ControlTextGetter.Invoke(Txt_ScanCode))
                If condition Then
                    TextResetter.Invoke(Txt_ScanCode)
                Else
                    DatabaseModule.UserName = ""
                    AppFlags.IsLookupPending = ResourceReader.ReadInt32(5328) <> 0
                    AppFlags.IsSelectionMode = ResourceReader.ReadInt32(5332) <> 0
                    ' The dialog is expected to write its selection into DatabaseModule.UserName.
                    ' UserName was cleared on the key press path only through earlier handlers, so
                    ' the result is checked before use.
                    ReportContext.ActiveDocument.Instance = My.Forms.frmSearchData
                    ModalDialogShower.Invoke(ReportContext.ActiveDocument.Instance)
                    condition = EmptyStringCheck.Execute(DatabaseModule.UserName) > ResourceReader.ReadInt32(5336) Or If(SlotHolder106.Execute(SelfHolder042.Execute(DatabaseModule.UserName), "", ResourceReader.ReadInt32(5340) <> 0) = ResourceReader.ReadInt32(5344), 1, 0) = ResourceReader.ReadInt32(5348)
                    If condition Then
                        ' The retry runs while IsLookupPending still holds the value set before
                        ' the dialog. This can change which query template LookupBarcode picks.
                        LookupBarcode(DatabaseModule.UserName)
                    End If
                    ' Resets the flag and the shared UserName after the dialog round, so later
                    ' scans start from a known state.
                    AppFlags.IsLookupPending = ResourceReader.ReadInt32(5352) <> 0
                    DatabaseModule.UserName = ""
                End If
            End If
        End If
    End Sub

End Class
