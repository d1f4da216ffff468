Imports Support

Partial Public Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the first record found for p_strBillNumber to dgvBillDetail, or only recalculates
    ''' totals when a grid row already matches it. A record-count check can ask the user first, and
    ''' some answers end the function before any lookup. The Boolean result is set from a
    ''' ResourceReader value at each exit.
    ''' </summary>
    Private Function SaveBillDetail(Optional ByVal p_strBillNumber As String = "") As Boolean
        Dim l_cmdCommand As OleDb.OleDbCommand
        Dim l_lngRowIndex As Long
        ' A default result is set first, so every early exit returns a defined value.
        SaveBillDetail = ResourceReader.ReadInt32(49696) <> 0
        DatabaseModule.SqlText = InstanceHolder095.Execute(StringTable2.GetString(91306), p_strBillNumber, StringTable2.GetString(91652))
        Dim l_intReturn As Byte
        Dim l_blnFound As Boolean
        Dim l_intRow As Integer
        Dim l_objValues As Object()
        '------------------------------------------
        If QueryRecordCounter.Invoke(_database, DatabaseModule.SqlText) > ResourceReader.ReadInt32(49700) Then
            ' The message-box result is cast to Byte and compared with a ResourceReader value. On
            ' a match the function exits here, before the lookup, and txtItemCode is not cleared.
            l_intReturn = CByte(DefaultButtonMessageBoxShower.Invoke(InstanceHolder095.Execute(StringTable2.GetString(91695), p_strBillNumber, StringTable2.GetString(91724)), StringTable2.GetString(91926), CType(ResourceReader.ReadInt32(49704), MessageBoxButtons), CType(ResourceReader.ReadInt32(49708), MessageBoxIcon), CType(ResourceReader.ReadInt32(49712), MessageBoxDefaultButton)))
            If l_intReturn = ResourceReader.ReadInt32(49716) Then
                SaveBillDetail = ResourceReader.ReadInt32(49720) <> 0
                Exit Function
            End If
        End If
        '-------------------
        DatabaseModule.SqlText = InstanceHolder095.Execute(StringTable2.GetString(91967), p_strBillNumber, StringTable2.GetString(91652))
        ' The shared connection is opened only when its state equals a ResourceReader value.
        If CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(49724) Then ConnectionOpener.Invoke(DatabaseModule.Connection)
        l_cmdCommand = OleDbCommandFactory.Invoke()
        CommandConnectionSetter.Invoke(l_cmdCommand, DatabaseModule.Connection)
        CommandTextSetter.Invoke(l_cmdCommand, DatabaseModule.SqlText)
        ' The reader is kept in the shared DatabaseModule.Reader, so other code that uses that
        ' field must not run while it is open.
        DatabaseModule.Reader = CommandReaderExecutor.Invoke(l_cmdCommand)
        Try
        ' Captured before any row is added. If GetLimit returns 3, a new row is written at index
        ' 3.
        l_lngRowIndex = RowCountReader.GetLimit(dgvBillDetail)
        ' The reader is advanced once, so only the first returned record is used.
        DataReaderAdvancer.Invoke(DatabaseModule.Reader)
        If ReaderHasRowsChecker.Invoke(DatabaseModule.Reader) Then
            l_blnFound = ResourceReader.ReadInt32(49728) <> 0
            ' Loop bounds and step come from ResourceReader. For each grid row, one cell is
            ' compared with reader field 27322; the first match recalculates totals and stops the
            ' loop.
            For l_intRow = ResourceReader.ReadInt32(49732) To RowCountReader.GetLimit(dgvBillDetail) - ResourceReader.ReadInt32(49736) Step ResourceReader.ReadInt32(49756)
                If ValuesEqualChecker.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvBillDetail), l_intRow)), ResourceReader.ReadInt32(49740))), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(27322))), ResourceReader.ReadInt32(49744) <> 0) Then
                    CalculateBillTotals()
                    l_blnFound = ResourceReader.ReadInt32(49748) <> 0
                    SaveBillDetail = ResourceReader.ReadInt32(49752) <> 0
                    Exit For
                End If
            Next
            ' l_blnFound is turned into 1 or 0 and compared with a ResourceReader value to decide
            ' whether a new row is added.
            If If(l_blnFound, 1, 0) = ResourceReader.ReadInt32(49760) Then
                If AppFlags.IsQuietMode AndAlso If(RowCountReader.GetLimit(dgvBillDetail) < ResourceReader.ReadInt32(49764), 1, 0) = ResourceReader.ReadInt32(49768) Then
                    MessageBoxShower.Invoke(StringTable2.GetString(92373), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(49772), MessageBoxButtons), CType(ResourceReader.ReadInt32(49776), MessageBoxIcon))
                    TextResetter.Invoke(txtItemCode)
                    Holder043.Invoke(txtItemCode)
                    SaveBillDetail = ResourceReader.ReadInt32(49780) <> 0
                    Exit Function
                End If
                Dim l_rowCollection As DataGridViewRowCollection = Holder41.Invoke(dgvBillDetail)
                ' The array length and the slot holding l_lngRowIndex come from ResourceReader.
                ' The row is added first, then its cells are filled one by one using that index.
                l_objValues = ObjectArrayFactory.NewObjectArray(ResourceReader.ReadInt32(49784))
                l_objValues(ResourceReader.ReadInt32(49788)) = l_lngRowIndex
                GridRowAdder.Invoke(l_rowCollection, l_objValues)
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvBillDetail), CInt(l_lngRowIndex))), ResourceReader.ReadInt32(49792)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(27322))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvBillDetail), CInt(l_lngRowIndex))), ResourceReader.ReadInt32(49796)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(17092))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvBillDetail), CInt(l_lngRowIndex))), ResourceReader.ReadInt32(49800)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(17178))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvBillDetail), CInt(l_lngRowIndex))), ResourceReader.ReadInt32(49804)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(27452))))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvBillDetail), CInt(l_lngRowIndex))), ResourceReader.ReadInt32(49808)), SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(85210))))
                ' Field 27584 goes through DoubleConverter and SlotHolder026 with format 10638.
                ' The next cell gets fragment 10638 itself, and the cell after repeats the
                ' converted value.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvBillDetail), CInt(l_lngRowIndex))), ResourceReader.ReadInt32(49812)), SlotHolder026.Execute(DoubleConverter.Execute(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(27584)))), StringTable2.GetString(10638)))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvBillDetail), CInt(l_lngRowIndex))), ResourceReader.ReadInt32(49816)), StringTable2.GetString(10638))
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvBillDetail), CInt(l_lngRowIndex))), ResourceReader.ReadInt32(49820)), SlotHolder026.Execute(DoubleConverter.Execute(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(27584)))), StringTable2.GetString(10638)))
                ' The last cell gets a copy of field 85332 made by BoxedValueCopier.
                CellValueSetter.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(dgvBillDetail), CInt(l_lngRowIndex))), ResourceReader.ReadInt32(49824)), BoxedValueCopier.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(85332))))
                CalculateBillTotals()
                SaveBillDetail = ResourceReader.ReadInt32(49828) <> 0
            End If
        Else
            ' When the query returns no record, no row is changed and only the result is set.
            SaveBillDetail = ResourceReader.ReadInt32(49832) <> 0
        End If
        '------------------------------------------
        Finally
            ' Runs on normal completion, after the loop's Exit For and after the quiet-mode Exit
            ' Function.
            ReaderCloser.Invoke(DatabaseModule.Reader)
            ObjectDisposer.Invoke(l_cmdCommand)
        End Try
        ' Clearing the item code and calling Holder043 happen only when the Try block ends without
        ' an early exit.
        SlotHolder075.Invoke(txtItemCode, "")
        Holder043.Invoke(txtItemCode)
    End Function

    Private Sub OnCloseClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' FormCloser runs on this form when the close button is clicked.
        FormCloser.Invoke(Me)
    End Sub
End Class
