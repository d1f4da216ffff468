' Drives the quotation list grid: loading or querying fills resultGrid with an item table or a
' quotation table, chosen by itemWiseCheck, and a search key press cleans the search text and
' reloads the same way. A double-click opens the detail view for the focused row. The refresh and
' calendar handlers rebind the grid and rebuild grouping and group summaries on one column. State
' is shared through resultGrid, resultGridView, the _cachedTotal field, and the DatabaseModule and
' AppFlags flags set around ShowQuotationDetail.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils
Imports System.Management
Imports DevExpress.XtraPrinting
Imports Support

Partial Public Class frmQuotationMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both the form's Load and btnQuery's Click, so the list is filled at startup and
    ''' again on each query. The checkbox state is turned into 1 or 0 and compared with a table
    ''' constant to pick the table.
    ''' </summary>
    Private Sub LoadQuotationList(sender As Object, e As EventArgs) Handles btnQuery.Click, Me.Load
        Try
            ' The same item-wise or quotation-wise branch appears in OnSearchKeyPress, so a
            ' change to one should be made in both. Columns and summaries are configured only
            ' after the new table is bound, so they apply to that table.
            If If(BoolConverter.Invoke(itemWiseCheck), 1, 0) = ConstantTable.ReadInt32(106564) Then
                GridBinder.Invoke(resultGrid, BuildItemTable(ConstantTable.ReadInt32(106568) <> 0, ConstantTable.ReadInt32(106572)))
                ConfigureGridColumns()
                BuildGroupSummaries()
            Else
                GridBinder.Invoke(resultGrid, BuildQuotationTable(ConstantTable.ReadInt32(106576) <> 0, ConstantTable.ReadInt32(106580)))
                ConfigureGridView()
                FormRefresher.Invoke(Me)
            End If
        Catch ex As Exception
            ' The message joins a table string with the exception's message through DayHolder.
            ' Nothing is rethrown, so the grid stays as it was at the failing step.
            MessageBoxShower.Invoke(DayHolder.InvokeShared(StringTable2.GetString(31870), ExceptionMessageReader.Invoke(ex)), StringTable2.GetString(3688), CType(ConstantTable.ReadInt32(106584), MessageBoxButtons), CType(ConstantTable.ReadInt32(106588), MessageBoxIcon))
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a double-click in QuotationGridView but reads rows from resultGrid's main view and
    ''' resultGridView. This first row-count check sits outside the Try, so an exception from it is
    ''' not caught below.
    ''' </summary>
    Private Sub OnLoadQuotation(sender As Object, e As EventArgs) Handles QuotationGridView.DoubleClick
        If ViewRowCountReader.Invoke(GridViewCaster.TryCastToGridView(MainViewGetter.Invoke(resultGrid))) = ConstantTable.ReadInt32(106592) Then Exit Sub
        Try
            ' Reads the focused row's cell in the column found by a table string, converts it to
            ' Double and keeps it in _cachedTotal. The field stays set even when a check below
            ' exits early.
            _cachedTotal = ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(RowCellValueReader.Invoke(resultGridView, FocusedRowHandleReader.Invoke(resultGridView), CypressHolder.Invoke(UnitHolder.Invoke(resultGridView), StringTable2.GetString(205762)))))
            ' Or evaluates both sides, so the comparison with the constant runs even when
            ' NothingChecker already returned True. Either condition leaves the detail unopened.
            If NothingChecker.InvokeShared(_cachedTotal) Or If(_cachedTotal > ConstantTable.ReadInt32(106596), 1, 0) = ConstantTable.ReadInt32(106600) Then
                Exit Sub
            End If
            If ViewRowCountReader.Invoke(GridViewCaster.TryCastToGridView(MainViewGetter.Invoke(resultGrid))) = ConstantTable.ReadInt32(106604) Then
                Exit Sub
            End If
            ' If ShowQuotationDetail throws, the Catch sets these three flags to the values used
            ' by the resets below and shows the error.
            DatabaseModule.IsDataLoaded = ConstantTable.ReadInt32(106608) <> 0
            ' The flags hold one group of constant values while ShowQuotationDetail runs and a
            ' second group afterwards, so code reached from it can see the in-progress values.
            DatabaseModule.IsRowChanged = ConstantTable.ReadInt32(106612) <> 0
            AppFlags.IsLoading = ConstantTable.ReadInt32(106616) <> 0
            ShowQuotationDetail()
            DatabaseModule.IsDataLoaded = ConstantTable.ReadInt32(106620) <> 0
            DatabaseModule.IsRowChanged = ConstantTable.ReadInt32(106624) <> 0
            AppFlags.IsLoading = ConstantTable.ReadInt32(106628) <> 0
        Catch ex As Exception
            DatabaseModule.IsDataLoaded = ConstantTable.ReadInt32(106620) <> 0
            DatabaseModule.IsRowChanged = ConstantTable.ReadInt32(106624) <> 0
            AppFlags.IsLoading = ConstantTable.ReadInt32(106628) <> 0
            MessageBoxShower.Invoke(DayHolder.InvokeShared(StringTable2.GetString(31870), ExceptionMessageReader.Invoke(ex)), StringTable2.GetString(3688), CType(ConstantTable.ReadInt32(106584), MessageBoxButtons), CType(ConstantTable.ReadInt32(106588), MessageBoxIcon))
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each key press in txtSearch but reads and writes searchTextEdit. Or evaluates both
    ''' empty-text checks, and either one ends the handler before the key is examined.
    ''' </summary>
    Private Sub OnSearchKeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        If SlotHolder106.InvokeShared(SelfHolder042.InvokeShared(Holder045.Invoke(searchTextEdit)), "", ConstantTable.ReadInt32(106632) <> 0) = ConstantTable.ReadInt32(106636) Or EmptyStringCheck.InvokeShared(SelfHolder042.InvokeShared(Holder045.Invoke(searchTextEdit))) = ConstantTable.ReadInt32(106640) Then Exit Sub
        ' Only a key value equal to the table constant triggers the cleanup and reload; any other
        ' key passes through untouched.
        If InstanceHolder023.Invoke(e) = ConstantTable.ReadInt32(106644) Then
            KeyPressHandledSetter.Invoke(e, ConstantTable.ReadInt32(106648) <> 0)
            ' One table string is removed through FiscalYearHolder with start, count and
            ' compare-mode constants, two more through TextReplacer, and the result is written
            ' back before the reload.
            SlotHolder075.Invoke(searchTextEdit, TextReplacer.Invoke(TextReplacer.Invoke(FiscalYearHolder.InvokeShared(SelfHolder042.InvokeShared(Holder045.Invoke(searchTextEdit)), StringTable2.GetString(232), "", ConstantTable.ReadInt32(106652), ConstantTable.ReadInt32(106656), CType(ConstantTable.ReadInt32(106660), CompareMethod)), StringTable2.GetString(10647), ""), StringTable2.GetString(10650), ""))
            Try
                If If(BoolConverter.Invoke(itemWiseCheck), 1, 0) = ConstantTable.ReadInt32(106664) Then
                    GridBinder.Invoke(resultGrid, BuildItemTable(ConstantTable.ReadInt32(106668) <> 0, ConstantTable.ReadInt32(106672)))
                    ConfigureGridColumns()
                    BuildGroupSummaries()
                Else
                    GridBinder.Invoke(resultGrid, BuildQuotationTable(ConstantTable.ReadInt32(106676) <> 0, ConstantTable.ReadInt32(106680)))
                    ConfigureGridView()
                    FormRefresher.Invoke(Me)
                End If
            Catch ex As Exception
                MessageBoxShower.Invoke(DayHolder.InvokeShared(StringTable2.GetString(31870), ExceptionMessageReader.Invoke(ex)), StringTable2.GetString(3688), CType(ConstantTable.ReadInt32(106684), MessageBoxButtons), CType(ConstantTable.ReadInt32(106688), MessageBoxIcon))
            End Try
        End If
    End Sub

    ''' <summary>
    ''' HandleEmptyClick receives the KeyEventArgs as its EventArgs. The handled flag is set only
    ''' after it returns, so an exception there leaves e unmarked.
    ''' </summary>
    Private Sub OnFormKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If CInt(KeyCodeReader.Invoke(e)) = ConstantTable.ReadInt32(106692) Then
            HandleEmptyClick(sender, e)
            KeyHandledSetter.Invoke(e, ConstantTable.ReadInt32(106696) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only where it is called or attached at run time. The group
    ''' summary collection is cleared before BuildGroupSummaries runs.
    ''' </summary>
    Private Sub OnRefreshGrid(sender As Object, e As EventArgs)
        GridRefresher.Invoke(resultGridView)
        ListClearer.Invoke(GroupSummaryGetter.Invoke(resultGridView))
        GridBinder.Invoke(resultGrid, BuildItemTable(ConstantTable.ReadInt32(106700) <> 0, ConstantTable.ReadInt32(106704)))
        ConfigureGridColumns()
        BuildGroupSummaries()
        EnabledStateSetter.Invoke(firstOptionItem, ConstantTable.ReadInt32(106708) <> 0)
        EnabledStateSetter.Invoke(secondOptionItem, ConstantTable.ReadInt32(106712) <> 0)
        ReceiptPrinter2.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(resultGridView), StringTable2.GetString(121719)), ConstantTable.ReadInt32(106716) <> 0)
    End Sub

    ''' <summary>
    ''' Shows frmCalendar modally and reads DatabaseModule.IsInitialized only after the dialog
    ''' closes. Columns are configured here before the quotation table is bound, the reverse of the
    ''' other handlers.
    ''' </summary>
    Private Sub OnConfigureGroupSummary(sender As Object, e As EventArgs) Handles btnItemGroupDateQuotation.Click
        ReportContext.ActiveDocument.Instance = My.Forms.frmCalendar
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.Instance)
        Dim summaryItem As GridGroupSummaryItem
        Dim footerItem As GridGroupSummaryItem
        If If(DatabaseModule.IsInitialized, 1, 0) = ConstantTable.ReadInt32(106720) Then Exit Sub
        ConfigureGridColumns()
        ' Calls BuildQuotationTable with a single byte taken from the constant table, not the
        ' two-argument form used elsewhere.
        GridBinder.Invoke(resultGrid, BuildQuotationTable(CByte(ConstantTable.ReadInt32(106724))))
        ' An exit here comes after binding, so the grid shows the new table without the grouping
        ' and summaries set below.
        If ViewRowCountReader.Invoke(resultGridView) = ConstantTable.ReadInt32(106728) Then
            Exit Sub
        End If
        BuildGroupSummaries()
        GridRefresher.Invoke(resultGridView)
        ListClearer.Invoke(GroupSummaryGetter.Invoke(resultGridView))
        EnabledStateSetter.Invoke(firstOptionItem, ConstantTable.ReadInt32(106732) <> 0)
        EnabledStateSetter.Invoke(secondOptionItem, ConstantTable.ReadInt32(106736) <> 0)
        ' Grouping, ReceiptPrinter2 and the first summary item all use the same column string, so
        ' a change to it must be made in each place.
        GroupIndexSetter.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(resultGridView), StringTable2.GetString(121719)), ConstantTable.ReadInt32(106740))
        ReceiptPrinter2.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(resultGridView), StringTable2.GetString(121719)), ConstantTable.ReadInt32(106744) <> 0)
        GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(resultGridView), CType(ConstantTable.ReadInt32(106748), GroupFooterShowMode))
        ' Both summary items are created only after both early exits, so taking either exit adds
        ' neither item.
        summaryItem = GroupSummaryItemFactory.Invoke()
        SummaryFieldNameSetter.Invoke(summaryItem, StringTable2.GetString(121719))
        SummaryTypeSetter.Invoke(summaryItem, CType(ConstantTable.ReadInt32(106752), SummaryItemType))
        SummaryDisplayFormatSetter.Invoke(summaryItem, StringTable2.GetString(31885))
        GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(resultGridView), summaryItem)
        footerItem = GroupSummaryItemFactory.Invoke()
        SummaryFieldNameSetter.Invoke(footerItem, StringTable2.GetString(27584))
        SummaryTypeSetter.Invoke(footerItem, CType(ConstantTable.ReadInt32(106756), SummaryItemType))
        SummaryDisplayFormatSetter.Invoke(footerItem, StringTable2.GetString(31930))
        ' The second item's field and the column passed to GroupFooterColumnSetter come from the
        ' same string.
        GroupFooterColumnSetter.Invoke(footerItem, CypressHolder.Invoke(UnitHolder.Invoke(resultGridView), StringTable2.GetString(27584)))
        GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(resultGridView), footerItem)
    End Sub

End Class
