Imports System.Data.OleDb
Imports Support

Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes the cash record held in this window and its grid lines through a chain of SQL
    ''' statements run on _dataBase, one after another. The header statement comes first, then an
    ''' optional pass over rows already stored under _savedId, then a statement keyed on _savedId
    ''' alone, and then two statements for each grid row. Every statement is assembled as text,
    ''' stored in DatabaseModule.SqlText and run by SqlStatementRunner. Any exception stops the
    ''' chain at that point.
    ''' </summary>
    Private Sub SaveCashDetailRecord()
        Dim detailId As Long
        Dim codeText As String
        Dim sequenceNo As Integer
        Dim exists As Boolean
        Dim sequenceText As String
        Dim settingsTable As DataTable
        Dim found As Boolean
        Dim command As OleDbCommand
        Dim selectQuery As String
        Dim rowId As Long
        Dim rowIndex, insertIndex, updateIndex As Integer
        ' One Try covers every statement. Nothing here rolls back statements that already ran, so
        ' a failure part-way leaves the earlier writes in place and skips the flag resets at the
        ' end.
        Try
            Dim parts() As String
            ' With pending changes set, a new _savedId and detailId are taken first and the header
            ' statement is built around them. Otherwise the existing _savedId is reused and placed
            ' near the end of the statement together with the company id.
            If _hasPendingChanges Then
                ' _savedId is assigned here, before any statement runs. The rest of this method,
                ' and later PrintButton_Click, use this value for the sale number.
                _savedId = NewPrimaryKeyGetter.Invoke(_dataBase, DayHolder.Invoke(StringTable2.GetString(21070), SelfHolder007.Invoke(RecordStore.Defaults.CompanyId)))
                ' codeText starts as a fixed string combined with the long-formatted current date.
                ' The other branch below may replace it.
                codeText = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), QrCodeHolder.Invoke(StringDateHelpers.FormatDateLong(CurrentDateTimeReader.Invoke()), ResourceReader.ReadInt32(12208))), ResourceReader.ReadInt32(12212))
                DatabaseModule.SqlText = DayHolder.Invoke(StringTable2.GetString(18980), SelfHolder007.Invoke(RecordStore.Defaults.CompanyId))
                ' The numbering settings for the current company are read into a DataTable. The
                ' first row decides, through the flag read below, which form of codeText is used.
                settingsTable = NumberingFormatReader.Invoke(_dataBase, DatabaseModule.SqlText, StringTable2.GetString(19067), StringTable2.GetString(19088), StringTable2.GetString(19107), StringTable2.GetString(19124), StringTable2.GetString(19145))
                sequenceText = ""
                ' sequenceNo comes from the current date and time in a configured format, cut by
                ' Formatter to a configured length. A value below the threshold read next is
                ' raised by a fixed offset.
                sequenceNo = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ResourceReader.ReadInt32(12216)))
                If sequenceNo < ResourceReader.ReadInt32(12220) Then sequenceNo = sequenceNo + ResourceReader.ReadInt32(12224)
                sequenceText = Formatter.Invoke(SelfHolder007.Invoke(sequenceNo), ResourceReader.ReadInt32(12228))
                ' The flag comes from one cell of the first settings row, converted to text and
                ' then to Boolean. An empty table or a missing cell fails here and goes to the
                ' Catch block.
                exists = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(RowItemReader.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(settingsTable), ResourceReader.ReadInt32(12232)), ResourceReader.ReadInt32(12236))))
                ' Both branches ask NewPrimaryKeyGetter for detailId with the same five-part text.
                ' The only difference is codeText: the dated form is kept when the flag is set,
                ' and the fixed string alone is used when it is not.
                If exists Then
                    parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(12240))
                    parts(ResourceReader.ReadInt32(12244)) = StringTable2.GetString(21224)
                    parts(ResourceReader.ReadInt32(12248)) = codeText
                    parts(ResourceReader.ReadInt32(12252)) = StringTable2.GetString(19898)
                    parts(ResourceReader.ReadInt32(12256)) = StringDateHelpers.GetCurrentSecondText()
                    parts(ResourceReader.ReadInt32(12260)) = StringTable2.GetString(21394)
                    ' The current-second text is part of the key request, so two saves within the
                    ' same second send identical text.
                    detailId = NewPrimaryKeyGetter.Invoke(_dataBase, SharedHolder031.Invoke(parts))
                Else
                    ' Replacing codeText here also changes the code that the header statement
                    ' below stores, because that statement reuses codeText.
                    codeText = StringTable2.GetString(19181)
                    parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(12264))
                    parts(ResourceReader.ReadInt32(12268)) = StringTable2.GetString(21224)
                    parts(ResourceReader.ReadInt32(12272)) = codeText
                    parts(ResourceReader.ReadInt32(12276)) = StringTable2.GetString(19898)
                    parts(ResourceReader.ReadInt32(12280)) = StringDateHelpers.GetCurrentSecondText()
                    parts(ResourceReader.ReadInt32(12284)) = StringTable2.GetString(21394)
                    detailId = NewPrimaryKeyGetter.Invoke(_dataBase, SharedHolder031.Invoke(parts))
                End If
                ' Each even slot of parts holds a fixed piece of statement text and each odd slot
                ' holds a value from the form. The order of slots must match the column list in
                ' the fixed pieces, or values land in the wrong columns.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(12288))
                parts(ResourceReader.ReadInt32(12292)) = StringTable2.GetString(21399)
                ' Both new ids are written as text into the same statement. The grid rows saved
                ' later are keyed by this _savedId.
                parts(ResourceReader.ReadInt32(12296)) = SlotHolder009.Invoke(_savedId)
                parts(ResourceReader.ReadInt32(12300)) = StringTable2.GetString(22525)
                parts(ResourceReader.ReadInt32(12304)) = codeText
                parts(ResourceReader.ReadInt32(12308)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12312)) = StringDateHelpers.GetCurrentSecondText()
                parts(ResourceReader.ReadInt32(12316)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12320)) = SlotHolder009.Invoke(detailId)
                parts(ResourceReader.ReadInt32(12324)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12328)) = SelfHolder007.Invoke(RecordStore.Defaults.CompanyId)
                parts(ResourceReader.ReadInt32(12332)) = StringTable2.GetString(22544)
                ' Every single quote is doubled so that the text stays inside its quoted SQL
                ' literal. For example, a description of O'Neil is written as O''Neil.
                parts(ResourceReader.ReadInt32(12336)) = Replace(Holder045.Invoke(txtDescription), "'", "''")
                parts(ResourceReader.ReadInt32(12340)) = StringTable2.GetString(22544)
                ' The cash date control's value is converted to a Long and stored as a number, not
                ' as formatted text.
                parts(ResourceReader.ReadInt32(12344)) = SlotHolder009.Invoke(ValueToLongConverter.Invoke(PloverHolder.Invoke(dtpCashDate)))
                parts(ResourceReader.ReadInt32(12348)) = StringTable2.GetString(22553)
                parts(ResourceReader.ReadInt32(12352)) = SlotHolder026.Invoke(InstanceHolder115.Invoke(dtpEntryDate), StringTable2.GetString(22572))
                parts(ResourceReader.ReadInt32(12356)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12360)) = SlotHolder026.Invoke(InstanceHolder115.Invoke(dtpEntryTime), StringTable2.GetString(22593))
                parts(ResourceReader.ReadInt32(12364)) = StringTable2.GetString(22544)
                ' Each amount box is parsed to a Double and then turned back into text. A box
                ' holding 1,250.5 is therefore written as a number rather than as the raw text
                ' typed into it.
                parts(ResourceReader.ReadInt32(12368)) = AmountToTextConverter.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtOpeningCash)))
                parts(ResourceReader.ReadInt32(12372)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12376)) = AmountToTextConverter.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtCashIn)))
                parts(ResourceReader.ReadInt32(12380)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12384)) = AmountToTextConverter.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtCashOut)))
                parts(ResourceReader.ReadInt32(12388)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12392)) = ByteToTextConverter.Invoke(GetFlagFromDataBase())
                parts(ResourceReader.ReadInt32(12396)) = StringTable2.GetString(22544)
                ' txtCount holds the running total that CalculateModeTotals adds up row by row.
                ' Here it is converted to an Integer, so any fraction or text suffix in the box
                ' does not reach the statement.
                parts(ResourceReader.ReadInt32(12400)) = SelfHolder007.Invoke(TextToIntegerConverter.Invoke(Holder045.Invoke(txtCount)))
                parts(ResourceReader.ReadInt32(12404)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12408)) = AmountToTextConverter.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtClosingCash)))
                parts(ResourceReader.ReadInt32(12412)) = StringTable2.GetString(22544)
                ' txtDifference is read with the leading-number parser rather than
                ' DoubleConverter, the same parser CalculateModeTotals applies to txtCount.
                parts(ResourceReader.ReadInt32(12416)) = AmountToTextConverter.Invoke(LeadingNumberParser.Invoke(Holder045.Invoke(txtDifference)))
                parts(ResourceReader.ReadInt32(12420)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12424)) = AmountToTextConverter.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtBalance)))
                parts(ResourceReader.ReadInt32(12428)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12432)) = SelfHolder007.Invoke(ReceiptHolder.Invoke(cboShift))
                parts(ResourceReader.ReadInt32(12436)) = StringTable2.GetString(22544)
                ' The stored period is the selected index of cboPeriod plus a configured offset,
                ' not the index itself.
                parts(ResourceReader.ReadInt32(12440)) = SelfHolder007.Invoke(ReceiptHolder.Invoke(cboPeriod) + ResourceReader.ReadInt32(12444))
                parts(ResourceReader.ReadInt32(12448)) = StringTable2.GetString(22610)
                parts(ResourceReader.ReadInt32(12452)) = SlotHolder026.Invoke(InstanceHolder115.Invoke(dtpEntryDate), StringTable2.GetString(22572))
                parts(ResourceReader.ReadInt32(12456)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12460)) = SlotHolder026.Invoke(InstanceHolder115.Invoke(dtpEntryDate), StringTable2.GetString(22572))
                parts(ResourceReader.ReadInt32(12464)) = StringTable2.GetString(22553)
                parts(ResourceReader.ReadInt32(12468)) = ByteToTextConverter.Invoke(GetCheckBoxFlag(chkStatus))
                parts(ResourceReader.ReadInt32(12472)) = StringTable2.GetString(22544)
                ' The remarks pass through SelfHolder042 before the quotes are doubled, and both
                ' notes below do the same.
                parts(ResourceReader.ReadInt32(12476)) = Replace(SelfHolder042.Invoke(Holder045.Invoke(txtRemarks)), "'", "''")
                parts(ResourceReader.ReadInt32(12480)) = StringTable2.GetString(22639)
                ' The cashier value is the key that ComboBoxKeyReader finds for the cboCashier
                ' selection in _comboBoxData, using three named columns.
                parts(ResourceReader.ReadInt32(12484)) = SelfHolder007.Invoke(ComboBoxKeyReader.Invoke(_comboBoxData, cboCashier, StringTable2.GetString(14205), StringTable2.GetString(14220), StringTable2.GetString(14237)))
                parts(ResourceReader.ReadInt32(12488)) = StringTable2.GetString(22676)
                parts(ResourceReader.ReadInt32(12492)) = Replace(SelfHolder042.Invoke(Holder045.Invoke(txtNote1)), "'", "''")
                parts(ResourceReader.ReadInt32(12496)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12500)) = Replace(SelfHolder042.Invoke(Holder045.Invoke(txtNote2)), "'", "''")
                parts(ResourceReader.ReadInt32(12504)) = StringTable2.GetString(22683)
                ' The current date is written twice and the user id twice, so both pairs of
                ' columns receive the same value on this path.
                parts(ResourceReader.ReadInt32(12508)) = DateFormatter.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(22572))
                parts(ResourceReader.ReadInt32(12512)) = StringTable2.GetString(22676)
                parts(ResourceReader.ReadInt32(12516)) = DateFormatter.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(22572))
                parts(ResourceReader.ReadInt32(12520)) = StringTable2.GetString(22544)
                parts(ResourceReader.ReadInt32(12524)) = SelfHolder007.Invoke(RecordStore.Flags.UserId)
                parts(ResourceReader.ReadInt32(12528)) = StringTable2.GetString(22676)
                parts(ResourceReader.ReadInt32(12532)) = SelfHolder007.Invoke(RecordStore.Flags.UserId)
                parts(ResourceReader.ReadInt32(12536)) = StringTable2.GetString(21394)
                ' SharedHolder031 joins the parts into one statement, which is kept in
                ' DatabaseModule.SqlText before it runs. After this method ends, that shared field
                ' still holds the last statement that was run.
                DatabaseModule.SqlText = SharedHolder031.Invoke(parts)
                SqlStatementRunner.Invoke(_dataBase, DatabaseModule.SqlText)
            Else
                ' This statement writes the same form values as the branch above. It takes no new
                ' ids: _savedId and the company id are placed near its end, and its last slot is
                ' an empty string.
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(12540))
                parts(ResourceReader.ReadInt32(12544)) = StringTable2.GetString(22730)
                parts(ResourceReader.ReadInt32(12548)) = Replace(Holder045.Invoke(txtDescription), "'", "''")
                parts(ResourceReader.ReadInt32(12552)) = StringTable2.GetString(22805)
                parts(ResourceReader.ReadInt32(12556)) = SlotHolder009.Invoke(ValueToLongConverter.Invoke(PloverHolder.Invoke(dtpCashDate)))
                parts(ResourceReader.ReadInt32(12560)) = StringTable2.GetString(22842)
                parts(ResourceReader.ReadInt32(12564)) = SlotHolder026.Invoke(InstanceHolder115.Invoke(dtpEntryDate), StringTable2.GetString(22572))
                parts(ResourceReader.ReadInt32(12568)) = StringTable2.GetString(22919)
                parts(ResourceReader.ReadInt32(12572)) = SlotHolder026.Invoke(InstanceHolder115.Invoke(dtpEntryTime), StringTable2.GetString(22593))
                parts(ResourceReader.ReadInt32(12576)) = StringTable2.GetString(22958)
                parts(ResourceReader.ReadInt32(12580)) = AmountToTextConverter.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtOpeningCash)))
                parts(ResourceReader.ReadInt32(12584)) = StringTable2.GetString(22995)
                parts(ResourceReader.ReadInt32(12588)) = AmountToTextConverter.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtCashIn)))
                parts(ResourceReader.ReadInt32(12592)) = StringTable2.GetString(23038)
                parts(ResourceReader.ReadInt32(12596)) = AmountToTextConverter.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtCashOut)))
                parts(ResourceReader.ReadInt32(12600)) = StringTable2.GetString(23071)
                parts(ResourceReader.ReadInt32(12604)) = ByteToTextConverter.Invoke(GetFlagFromDataBase())
                parts(ResourceReader.ReadInt32(12608)) = StringTable2.GetString(23112)
                parts(ResourceReader.ReadInt32(12612)) = SelfHolder007.Invoke(TextToIntegerConverter.Invoke(Holder045.Invoke(txtCount)))
                parts(ResourceReader.ReadInt32(12616)) = StringTable2.GetString(23159)
                parts(ResourceReader.ReadInt32(12620)) = AmountToTextConverter.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtClosingCash)))
                parts(ResourceReader.ReadInt32(12624)) = StringTable2.GetString(23206)
                parts(ResourceReader.ReadInt32(12628)) = AmountToTextConverter.Invoke(LeadingNumberParser.Invoke(Holder045.Invoke(txtDifference)))
                parts(ResourceReader.ReadInt32(12632)) = StringTable2.GetString(23237)
                parts(ResourceReader.ReadInt32(12636)) = AmountToTextConverter.Invoke(DoubleConverter.Invoke(Holder045.Invoke(txtBalance)))
                parts(ResourceReader.ReadInt32(12640)) = StringTable2.GetString(23270)
                parts(ResourceReader.ReadInt32(12644)) = SelfHolder007.Invoke(ReceiptHolder.Invoke(cboShift))
                parts(ResourceReader.ReadInt32(12648)) = StringTable2.GetString(23313)
                parts(ResourceReader.ReadInt32(12652)) = SelfHolder007.Invoke(ReceiptHolder.Invoke(cboPeriod) + ResourceReader.ReadInt32(12656))
                parts(ResourceReader.ReadInt32(12660)) = StringTable2.GetString(23348)
                parts(ResourceReader.ReadInt32(12664)) = SlotHolder026.Invoke(InstanceHolder115.Invoke(dtpEntryDate), StringTable2.GetString(22572))
                parts(ResourceReader.ReadInt32(12668)) = StringTable2.GetString(23465)
                parts(ResourceReader.ReadInt32(12672)) = SlotHolder026.Invoke(InstanceHolder115.Invoke(dtpEntryDate), StringTable2.GetString(22572))
                parts(ResourceReader.ReadInt32(12676)) = StringTable2.GetString(23496)
                parts(ResourceReader.ReadInt32(12680)) = ByteToTextConverter.Invoke(GetCheckBoxFlag(chkStatus))
                parts(ResourceReader.ReadInt32(12684)) = StringTable2.GetString(23573)
                parts(ResourceReader.ReadInt32(12688)) = Replace(SelfHolder042.Invoke(Holder045.Invoke(txtRemarks)), "'", "''")
                parts(ResourceReader.ReadInt32(12692)) = StringTable2.GetString(23602)
                parts(ResourceReader.ReadInt32(12696)) = SelfHolder007.Invoke(ComboBoxKeyReader.Invoke(_comboBoxData, cboCashier, StringTable2.GetString(14205), StringTable2.GetString(14220), StringTable2.GetString(14237)))
                parts(ResourceReader.ReadInt32(12700)) = StringTable2.GetString(23754)
                parts(ResourceReader.ReadInt32(12704)) = Replace(SelfHolder042.Invoke(Holder045.Invoke(txtNote1)), "'", "''")
                parts(ResourceReader.ReadInt32(12708)) = StringTable2.GetString(23783)
                parts(ResourceReader.ReadInt32(12712)) = Replace(SelfHolder042.Invoke(Holder045.Invoke(txtNote2)), "'", "''")
                parts(ResourceReader.ReadInt32(12716)) = StringTable2.GetString(23820)
                parts(ResourceReader.ReadInt32(12720)) = DateFormatter.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(22572))
                parts(ResourceReader.ReadInt32(12724)) = StringTable2.GetString(24034)
                parts(ResourceReader.ReadInt32(12728)) = SelfHolder007.Invoke(RecordStore.Flags.UserId)
                parts(ResourceReader.ReadInt32(12732)) = StringTable2.GetString(24069)
                ' No new key is requested on this path, so _savedId must already hold the id set
                ' by an earlier save.
                parts(ResourceReader.ReadInt32(12736)) = SlotHolder009.Invoke(_savedId)
                parts(ResourceReader.ReadInt32(12740)) = StringTable2.GetString(24110)
                parts(ResourceReader.ReadInt32(12744)) = SelfHolder007.Invoke(RecordStore.Defaults.CompanyId)
                parts(ResourceReader.ReadInt32(12748)) = ""
                DatabaseModule.SqlText = SharedHolder031.Invoke(parts)
                SqlStatementRunner.Invoke(_dataBase, DatabaseModule.SqlText)
            End If

            ' This block runs only when IsDataLoaded, converted to 1 or 0, equals the configured
            ' value.
            If If(DatabaseModule.IsDataLoaded, 1, 0) = ResourceReader.ReadInt32(12752) Then
                selectQuery = DayHolder.Invoke(StringTable2.GetString(24147), SlotHolder009.Invoke(_savedId))
                command = OleDbCommandFactory.Invoke()
                CommandConnectionSetter.Invoke(command, DatabaseModule.Connection)
                CommandTextSetter.Invoke(command, selectQuery)
                ' The reader is kept in the shared DatabaseModule.Reader so that the Catch block
                ' can close it if a statement fails while it is open.
                DatabaseModule.Reader = CommandReaderExecutor.Invoke(command)
                found = ResourceReader.ReadInt32(12756) <> 0
                ' For each stored row under _savedId, the grid is searched for a row whose id cell
                ' matches the stored id column.
                Do While DataReaderAdvancer.Invoke(DatabaseModule.Reader)
                    rowId = ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(24248))))
                    ' The loop runs from the configured first index up to and including the row
                    ' limit minus a configured amount.
                    For rowIndex = ResourceReader.ReadInt32(12760) To RowCountReader.GetLimit(grdDetails) - ResourceReader.ReadInt32(12764) Step ResourceReader.ReadInt32(12784)
                        If ValuesEqualChecker.Invoke(ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(24248)))), CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), rowIndex)), ResourceReader.ReadInt32(12768))), ResourceReader.ReadInt32(12772) <> 0) Then
                            found = ResourceReader.ReadInt32(12776) <> 0
                            Exit For
                        End If
                        ' found is reassigned on every row that does not match and the loop does
                        ' not exit. After the loop it therefore shows whether the match ended the
                        ' loop. With an empty grid, found keeps the value set before the loop.
                        found = ResourceReader.ReadInt32(12780) <> 0
                    Next
                    ' For a qualifying stored row, one statement writes the stored amount column
                    ' back, keyed by that row's id. The statement runs while the reader is still
                    ' open.
                    If If(found, 1, 0) = ResourceReader.ReadInt32(12788) Then
                        parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(12792))
                        parts(ResourceReader.ReadInt32(12796)) = StringTable2.GetString(24267)
                        parts(ResourceReader.ReadInt32(12800)) = AmountToTextConverter.Invoke(DoubleConverter.Invoke(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18436)))))
                        parts(ResourceReader.ReadInt32(12804)) = StringTable2.GetString(24358)
                        parts(ResourceReader.ReadInt32(12808)) = SlotHolder009.Invoke(ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(24248)))))
                        parts(ResourceReader.ReadInt32(12812)) = ""
                        DatabaseModule.SqlText = SharedHolder031.Invoke(parts)
                        SqlStatementRunner.Invoke(_dataBase, DatabaseModule.SqlText)
                    End If
                Loop
                ' The reader is closed only after every stored row has been read. An exception
                ' before this point leaves the closing to the Catch block.
                ReaderCloser.Invoke(DatabaseModule.Reader)
            End If

            ' This statement is keyed only on _savedId. It runs before the per-row statements, so
            ' the grid rows are written after it.
            DatabaseModule.SqlText = DayHolder.Invoke(StringTable2.GetString(24399), SlotHolder009.Invoke(_savedId))
            SqlStatementRunner.Invoke(_dataBase, DatabaseModule.SqlText)

            For insertIndex = ResourceReader.ReadInt32(12816) To RowCountReader.GetLimit(grdDetails) - ResourceReader.ReadInt32(12820) Step ResourceReader.ReadInt32(12852)
                ' Seven cells of the grid row are joined into one statement behind _savedId.
                ' Appending an empty string turns an empty cell into empty text, and every single
                ' quote is doubled.
                DatabaseModule.SqlText = SharedHolder062.Invoke(
                    TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(
                    TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(
                    TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(TextConcatenator.Invoke(
                        DayHolder.Invoke(DayHolder.Invoke(DayHolder.Invoke(StringTable2.GetString(24496), SlotHolder009.Invoke(_savedId)), StringTable2.GetString(24762)), StringTable2.GetString(232)),
                        Replace(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), insertIndex)), ResourceReader.ReadInt32(12824))) & "", "'", "''")),
                        StringTable2.GetString(24767)),
                        StringTable2.GetString(232)),
                        Replace(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), insertIndex)), ResourceReader.ReadInt32(12828))) & "", "'", "''")),
                        StringTable2.GetString(24767)),
                        StringTable2.GetString(232)),
                        Replace(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), insertIndex)), ResourceReader.ReadInt32(12832))) & "", "'", "''")),
                        StringTable2.GetString(24767)),
                        StringTable2.GetString(232)),
                        Replace(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), insertIndex)), ResourceReader.ReadInt32(12836))) & "", "'", "''")),
                        StringTable2.GetString(24762)),
                        StringTable2.GetString(232)),
                        Replace(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), insertIndex)), ResourceReader.ReadInt32(12840))) & "", "'", "''")),
                        StringTable2.GetString(24762)),
                        StringTable2.GetString(232)),
                        Replace(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), insertIndex)), ResourceReader.ReadInt32(12844))) & "", "'", "''")),
                        StringTable2.GetString(24762)),
                        StringTable2.GetString(232)),
                        Replace(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), insertIndex)), ResourceReader.ReadInt32(12848))) & "", "'", "''")),
                        StringTable2.GetString(232)),
                        StringTable2.GetString(24774)))
                ' One statement runs per grid row, so a grid with no rows adds nothing for this
                ' record.
                SqlStatementRunner.Invoke(_dataBase, DatabaseModule.SqlText)
            Next

            ' The second pass walks the same rows again with the same bounds and sends one
            ' statement per row, keyed by that row's id cell.
            For updateIndex = ResourceReader.ReadInt32(12856) To RowCountReader.GetLimit(grdDetails) - ResourceReader.ReadInt32(12860) Step ResourceReader.ReadInt32(12904)
                parts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(12864))
                parts(ResourceReader.ReadInt32(12868)) = StringTable2.GetString(24777)
                ' The value written is the first cell minus the difference of the next two. For
                ' example, cells of 10, 4 and 1 give 10 − (4 − 1) = 7.
                parts(ResourceReader.ReadInt32(12872)) = AmountToTextConverter.Invoke(ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), updateIndex)), ResourceReader.ReadInt32(12876)))) - (ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), updateIndex)), ResourceReader.ReadInt32(12880)))) - ValueToDoubleConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), updateIndex)), ResourceReader.ReadInt32(12884))))))
                parts(ResourceReader.ReadInt32(12888)) = StringTable2.GetString(24358)
                ' The row id is converted to a Long before it is formatted into the statement.
                parts(ResourceReader.ReadInt32(12892)) = SlotHolder009.Invoke(ValueToLongConverter.Invoke(CellValueReader.Invoke(InstanceHolder104.Invoke(InstanceHolder134.Invoke(NoddyHolder.Invoke(Holder41.Invoke(grdDetails), updateIndex)), ResourceReader.ReadInt32(12896)))))
                parts(ResourceReader.ReadInt32(12900)) = ""
                DatabaseModule.SqlText = SharedHolder031.Invoke(parts)
                SqlStatementRunner.Invoke(_dataBase, DatabaseModule.SqlText)
            Next

            ' DatabaseModule.LongValue is set to _savedId just before the modal message form
            ' opens, so that shared field holds this record's id while the form is shown.
            DatabaseModule.LongValue = _savedId
            ReportContext.ActiveDocument.Instance = My.Forms.frmMessage
            ModalDialogShower.Invoke(ReportContext.ActiveDocument.Instance)
            ' These resets run only after every statement has succeeded. After a failure,
            ' _hasPendingChanges keeps its value, so a retry takes the same branch again and
            ' requests new ids again.
            DatabaseModule.IsLocked = ResourceReader.ReadInt32(12908) <> 0
            _hasPendingChanges = ResourceReader.ReadInt32(12912) <> 0
            ' Clearing the Tag of txtDescription is the last step of a successful save.
            ControlTagSetter.Invoke(txtDescription, "")
        Catch ex As Exception
            ' The reader is closed only if it exists and is still open, because a failure can
            ' occur before it is opened or after it has already been closed.
            If DatabaseModule.Reader IsNot Nothing AndAlso Not DatabaseModule.Reader.IsClosed Then ReaderCloser.Invoke(DatabaseModule.Reader)
            ' The exception is reported in a message box and not rethrown, so the caller continues
            ' as if the method had returned normally.
            MessageBoxShower.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(12916), MessageBoxButtons), CType(ResourceReader.ReadInt32(12920), MessageBoxIcon))
        End Try
    End Sub
End Class
