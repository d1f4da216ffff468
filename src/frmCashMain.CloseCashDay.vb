' Handles three button and menu actions on the cash form that rebuild or trim the grdLoadBook grid
' and its grdViewLoadBook view. The two calendar-driven actions first show frmCalendar through
' ReportContext.ActiveDocument.ConfirmPrompt. Then, when the DatabaseModule.IsInitialized check
' does not match its stored value, they bind a freshly built table to the grid and refresh the
' form; the summary action also regroups the view and adds group summaries. The delete action
' reads the focused row's id and close date, asks for confirmation, and runs a query whose rows
' each yield an update statement sent through _dataBase. It then runs two more statements and
' drops the row from the grid. Each decision compares against integers read from ResourceReader,
' and the database steps share DatabaseModule.SqlText, Connection and Reader.
Imports System.Data.OleDb
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmCashMain
    Inherits System.Windows.Forms.Form

    Private Sub OnCalculateSummaryClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowTotalsInformationSort.Click
        ' The calendar form is stored on the active document before it is shown, so the
        ' initialization check and the grid rebuild below run only after ModalDialogShower
        ' returns.
        ReportContext.ActiveDocument.ConfirmPrompt = My.Forms.frmCalendar
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.ConfirmPrompt)
        Dim firstItem, secondItem As GridGroupSummaryItem
        ' If() turns IsInitialized into 1 or 0 for comparison with the stored integer; for
        ' example, True gives 1. When they are equal the empty Then branch leaves the grid
        ' untouched.
        Dim bFlag As Boolean = (If(DatabaseModule.IsInitialized, 1, 0) = ResourceReader.ReadInt32(15688))

        If bFlag Then
        Else
            GridBinder.Invoke(grdLoadBook, BuildSummaryTable(CByte(ResourceReader.ReadInt32(15692))))
            FormRefresher.Invoke(Me)
            ' This check runs after the new table is bound, so the grouping and summaries below
            ' are applied only when the fresh row count differs from the stored value.
            bFlag = (ViewRowCountReader.Invoke(grdViewLoadBook) = ResourceReader.ReadInt32(15696))
            If bFlag Then Exit Sub

            GridRefresher.Invoke(grdViewLoadBook)
            ' The existing group summaries are cleared first, so repeated clicks replace the two
            ' items below instead of piling up duplicates.
            ListClearer.Invoke(GroupSummaryGetter.Invoke(grdViewLoadBook))
            ' The same column, found by name on the view, gets its group index here and a second
            ' setting on the next line, so the rows are grouped by it.
            GroupIndexSetter.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(grdViewLoadBook), StringTable2.GetString(17178)), ResourceReader.ReadInt32(15700))
            ReceiptPrinter2.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(grdViewLoadBook), StringTable2.GetString(17178)), ResourceReader.ReadInt32(15704) <> 0)
            GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(grdViewLoadBook), CType(ResourceReader.ReadInt32(15708), GroupFooterShowMode))

            ' This first summary is only added to the group summary list and is given no footer
            ' column, unlike the second item.
            firstItem = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(firstItem, StringTable2.GetString(17178))
            SummaryTypeSetter.Invoke(firstItem, CType(ResourceReader.ReadInt32(15712), SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(firstItem, StringTable2.GetString(31885))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(grdViewLoadBook), firstItem)

            secondItem = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(secondItem, StringTable2.GetString(27584))
            SummaryTypeSetter.Invoke(secondItem, CType(ResourceReader.ReadInt32(15716), SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(secondItem, StringTable2.GetString(31930))
            ' The second summary is tied to its own column, so its value appears under that column
            ' in the group footer.
            GroupFooterColumnSetter.Invoke(secondItem, CypressHolder.Invoke(UnitHolder.Invoke(grdViewLoadBook), StringTable2.GetString(27584)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(grdViewLoadBook), secondItem)
        End If
    End Sub

    Private Sub OnReloadClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSort.Click
        ' Unlike the calendar actions, the reload rebuilds the grid with no prompt and no
        ' initialization check.
        GridBinder.Invoke(grdLoadBook, BuildCashTable())
        ConfigureGridColumns()
        FormRefresher.Invoke(Me)
    End Sub

    Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles itemDelete.Click
        Dim sCloseDate As String
        Dim nSqlId As Long
        Dim cd As Byte
        Dim Cmm As OleDbCommand
        Dim sQuery As String
        Dim ex As Exception
        Dim sNewCmm() As String
        ' The row-count comparison becomes 1 or 0 and is matched against a stored integer; on a
        ' match nothing happens.
        Dim bFlag As Boolean = (If(ViewRowCountReader.Invoke(grdViewLoadBook) > ResourceReader.ReadInt32(15720), 1, 0) = ResourceReader.ReadInt32(15724))

        If bFlag Then
        Else
            bFlag = AppFlags.IsQuietMode
            ' In quiet mode only a message box is shown, and nothing is read or deleted.
            If bFlag Then
                Dim rs As DialogResult = MessageBoxShower.Invoke(StringTable2.GetString(31967), StringTable2.GetString(9311), CType(ResourceReader.ReadInt32(15728), MessageBoxButtons), CType(ResourceReader.ReadInt32(15732), MessageBoxIcon))
            Else
                Try
                    nSqlId = ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(RowCellValueReader.Invoke(grdViewLoadBook, FocusedRowHandleReader.Invoke(grdViewLoadBook), CypressHolder.Invoke(UnitHolder.Invoke(grdViewLoadBook), StringTable2.GetString(27322)))))
                    sCloseDate = SelfHolder134.Invoke(RowCellValueReader.Invoke(grdViewLoadBook, FocusedRowHandleReader.Invoke(grdViewLoadBook), CypressHolder.Invoke(UnitHolder.Invoke(grdViewLoadBook), StringTable2.GetString(17092))))
                    cd = CByte(DefaultButtonMessageBoxShower.Invoke(DayHolder.Run(StringTable2.GetString(32113), sCloseDate), StringTable2.GetString(32208), CType(ResourceReader.ReadInt32(15736), MessageBoxButtons), CType(ResourceReader.ReadInt32(15740), MessageBoxIcon), CType(ResourceReader.ReadInt32(15744), MessageBoxDefaultButton)))
                    ' The dialog result, cast to Byte, must equal the stored value; any other
                    ' answer skips all database work and leaves the grid unchanged.
                    bFlag = (cd = ResourceReader.ReadInt32(15748))
                    If bFlag Then
                        DatabaseModule.SqlText = DayHolder.Run(StringTable2.GetString(32243), SlotHolder009.Run(nSqlId))
                        ' The connection is opened only when its state, cast to Integer, matches
                        ' the stored value, so an already open connection is reused.
                        bFlag = (CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(15752))
                        If bFlag Then ConnectionOpener.Invoke(DatabaseModule.Connection)
                        Cmm = OleDbCommandFactory.Invoke()
                        CommandConnectionSetter.Invoke(Cmm, DatabaseModule.Connection)
                        CommandTextSetter.Invoke(Cmm, DatabaseModule.SqlText)
                        DatabaseModule.Reader = CommandReaderExecutor.Invoke(Cmm)

                        ' Each row gives one update statement, run through _dataBase while the
                        ' reader is still open. An exception in any row skips the remaining rows
                        ' and the status refresh, closes the reader, and goes on to the
                        ' handler.
                        Try
                        While DataReaderAdvancer.Invoke(DatabaseModule.Reader)
                            ' The array's size and every index come from stored integers, and the
                            ' last slot filled is an empty string before SharedHolder031 turns the
                            ' array into one statement.
                            sNewCmm = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(15756))
                            sNewCmm(ResourceReader.ReadInt32(15760)) = StringTable2.GetString(32342)
                            sNewCmm(ResourceReader.ReadInt32(15764)) = AmountToTextConverter.Invoke(DoubleConverter.Run(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(18436)))))
                            sNewCmm(ResourceReader.ReadInt32(15768)) = StringTable2.GetString(32439)
                            sNewCmm(ResourceReader.ReadInt32(15772)) = SlotHolder009.Run(ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, StringTable2.GetString(24248)))))
                            sNewCmm(ResourceReader.ReadInt32(15776)) = ""
                            DatabaseModule.SqlText = SharedHolder031.Run(sNewCmm)
                            SqlStatementRunner.Invoke(_dataBase, DatabaseModule.SqlText)
                        End While

                        Finally
                        ReaderCloser.Invoke(DatabaseModule.Reader)
                        End Try
                        sQuery = DayHolder.Run(StringTable2.GetString(32478), SlotHolder009.Run(nSqlId))
                        ' The Boolean result of this statement decides whether the next statement
                        ' runs and the completed prompt appears.
                        bFlag = SqlStatementRunner.Invoke(_dataBase, sQuery)
                        If bFlag Then
                            sQuery = DayHolder.Run(StringTable2.GetString(24399), SlotHolder009.Run(nSqlId))
                            SqlStatementRunner.Invoke(_dataBase, sQuery)
                            ModalDialogShower.Invoke(ReportContext.ActiveDocument.CompletedPrompt)
                        End If
                        GridViewRowDeleter.Invoke(grdViewLoadBook, FocusedRowHandleReader.Invoke(grdViewLoadBook))
                        ControlTextSetter.Invoke(lblStatus, InstanceHolder095.Run(StringTable2.GetString(29531), SelfHolder007.Run(ViewRowCountReader.Invoke(grdViewLoadBook)), StringTable2.GetString(29550)))
                        ' The picture sits just right of the label, for example a label at Left 10
                        ' with Width 120 puts it at 130 plus the stored offset.
                        ControlLeftSetter.Invoke(picStatus, ControlLeftReader.Invoke(lblStatus) + ControlWidthReader.Invoke(lblStatus) + ResourceReader.ReadInt32(15780))
                    End If
                Catch exc As Exception
                    ' Any failure in the read, update or grid steps ends here: the error is
                    ' recorded through ProjectErrorSetter and then cleared, so no message reaches
                    ' the user from this handler.
                    ProjectErrorSetter.Invoke(exc)
                    ex = exc
                    ProjectErrorClearer.Execute()
                End Try
            End If
        End If
    End Sub

    Private Sub OnFilterByDateClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowGroupingSort.Click
        ReportContext.ActiveDocument.ConfirmPrompt = My.Forms.frmCalendar
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.ConfirmPrompt)

        ' This is the same empty-Then initialization check as the summary action, but on a match
        ' the grid is rebuilt by BuildCashTable and ConfigureGridColumns2 with no row-count check.
        If If(DatabaseModule.IsInitialized, 1, 0) = ResourceReader.ReadInt32(15784) Then
        Else
            GridBinder.Invoke(grdLoadBook, BuildCashTable(CByte(ResourceReader.ReadInt32(15788))))
            ConfigureGridColumns2()
            FormRefresher.Invoke(Me)
        End If
    End Sub

End Class
