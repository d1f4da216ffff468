' Handlers on the invoice list form rebind the invoice grid and open invoice details. Every
' refresh follows one order: bind a table from LoadInvoiceTable or BuildInvoiceTable to
' grdInvoices, run InitializeGridColumns, then call FormRefresher. Flags in DatabaseModule connect
' these handlers to OpenInvoiceDetail and to the calendar dialog. Double-click and key-down on the
' grid both lead to OnDetailButtonClick.
Imports BelriRia.ServiceGeneralTableForms
Imports BelriRia.BusinessClasses
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports Support

Partial Public Class frmInvoiceData
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub InitializeData(ByVal sender As Object, ByVal e As EventArgs) Handles itemDisplay.Click
        ' In quiet mode a count query runs first. If the count exceeds the configured limit, a
        ' message box is shown and the detail form is never opened.
        If AppFlags.IsQuietMode Then
            DatabaseModule.SqlText = StringTable2.GetString(31633)
            If QueryRecordCounter.Invoke(_dataBase, DatabaseModule.SqlText) > ConstantTable.ReadInt32(56568) Then
                MessageBoxShower.Invoke(StringTable2.GetString(73233), StringTable2.GetString(9311), CType(ConstantTable.ReadInt32(56572), MessageBoxButtons), CType(ConstantTable.ReadInt32(56576), MessageBoxIcon))
                Exit Sub
            End If
        End If
        ' Both flags are set before OpenInvoiceDetail runs, so it reads the values assigned here.
        DatabaseModule.IsDataLoaded = ConstantTable.ReadInt32(56580) <> 0
        DatabaseModule.IsUpdating = ConstantTable.ReadInt32(56584) <> 0
        OpenInvoiceDetail()
    End Sub

    Private Sub ReloadInvoiceList(ByVal sender As Object, ByVal e As EventArgs) Handles ItemListAll.Click
        ' Columns are initialized after each bind, in the same order as the Load and search
        ' handlers.
        GridBinder.Invoke(grdInvoices, LoadInvoiceTable(ConstantTable.ReadInt32(56588) <> 0, ConstantTable.ReadInt32(56592)))
        InitializeGridColumns()
        FormRefresher.Invoke(Me)
    End Sub

    Private Sub ForwardEvent(ByVal sender As Object, ByVal e As EventArgs) Handles grid.DoubleClick
        ' The empty branch means that when the main view's row count equals the configured value,
        ' a double-click does nothing. Otherwise the sender goes through ObjectValueGetter to
        ' OnDetailButtonClick.
        If ViewRowCountReader.Invoke(GridViewCaster.TryCastToGridView(MainViewGetter.Invoke(grdInvoices))) = ConstantTable.ReadInt32(56596) Then
        Else
            OnDetailButtonClick(ObjectValueGetter.Call(sender), e)
        End If
    End Sub

    Private Sub HandleKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Input is ignored when the search text compares equal to the empty string or when
        ' EmptyStringCheck returns the configured value.
        If SlotHolder106.Call(SelfHolder042.Call(Holder045.Invoke(txtSearch)), "", ConstantTable.ReadInt32(56600) <> 0) = ConstantTable.ReadInt32(56604) Or EmptyStringCheck.Call(SelfHolder042.Call(Holder045.Invoke(txtSearch))) = ConstantTable.ReadInt32(56608) Then
        Else
            ' Only one configured key character triggers a search. The key press is marked handled
            ' before the text is changed.
            If InstanceHolder023.Invoke(e) = ConstantTable.ReadInt32(56612) Then
                KeyPressHandledSetter.Invoke(e, ConstantTable.ReadInt32(56616) <> 0)
                ' Each of these three calls passes the current text, a table string and an empty
                ' string to FiscalYearHolder, then writes the result back into txtSearch. Because
                ' they run in sequence, each call works on the previous call's output.
                SlotHolder075.Invoke(txtSearch, FiscalYearHolder.Call(SelfHolder042.Call(Holder045.Invoke(txtSearch)), StringTable2.GetString(232), "", ConstantTable.ReadInt32(56620), ConstantTable.ReadInt32(56624), CType(ConstantTable.ReadInt32(56628), CompareMethod)))
                SlotHolder075.Invoke(txtSearch, FiscalYearHolder.Call(SelfHolder042.Call(Holder045.Invoke(txtSearch)), StringTable2.GetString(10647), "", ConstantTable.ReadInt32(56632), ConstantTable.ReadInt32(56636), CType(ConstantTable.ReadInt32(56640), CompareMethod)))
                SlotHolder075.Invoke(txtSearch, FiscalYearHolder.Call(SelfHolder042.Call(Holder045.Invoke(txtSearch)), StringTable2.GetString(10650), "", ConstantTable.ReadInt32(56644), ConstantTable.ReadInt32(56648), CType(ConstantTable.ReadInt32(56652), CompareMethod)))
                GridBinder.Invoke(grdInvoices, LoadInvoiceTable(ConstantTable.ReadInt32(56656) <> 0, ConstantTable.ReadInt32(56660)))
                InitializeGridColumns()
                FormRefresher.Invoke(Me)
            End If
        End If
    End Sub

    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles grid.KeyDown
        ' When the configured key matches, the detail opens and the event is marked handled, so
        ' the grid does no further processing of it.
        If KeyCodeReader.Invoke(e) = ConstantTable.ReadInt32(56664) Then
            OnDetailButtonClick(ObjectValueGetter.Call(sender), e)
            KeyHandledSetter.Invoke(e, ConstantTable.ReadInt32(56668) <> 0)
        End If
    End Sub

    Private Sub ConfigureGridView(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Group summaries are cleared before binding, so earlier summary items do not remain on
        ' the view.
        GridRefresher.Invoke(gvInvoices)
        ListClearer.Invoke(GroupSummaryGetter.Invoke(gvInvoices))
        GridBinder.Invoke(grdInvoices, LoadInvoiceTable(ConstantTable.ReadInt32(56672) <> 0, ConstantTable.ReadInt32(56676)))
        InitializeGridColumns()
        FormRefresher.Invoke(Me)
        ' The column named by the table string is passed to ReceiptPrinter2 together with a flag.
        ReceiptPrinter2.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(gvInvoices), StringTable2.GetString(17178)), ConstantTable.ReadInt32(56680) <> 0)
    End Sub

    Private Sub BuildGroupSummaries(ByVal sender As Object, ByVal e As EventArgs) Handles btnReportSaleDate.Click
        ReportContext.ActiveDocument.Instance = My.Forms.frmCalendar
        ' The dialog is modal, so IsInitialized is checked only after the calendar closes.
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.Instance)
        Dim countSummary, totalSummary As GridGroupSummaryItem
        If If(DatabaseModule.IsInitialized, 1, 0) = ConstantTable.ReadInt32(56684) Then
        Else
            GridBinder.Invoke(grdInvoices, BuildInvoiceTable(CByte(ConstantTable.ReadInt32(56688))))
            FormRefresher.Invoke(Me)
            ' When the rebuilt table's row count equals the configured value, the handler exits
            ' before grouping is applied.
            If ViewRowCountReader.Invoke(gvInvoices) = ConstantTable.ReadInt32(56692) Then
                Exit Sub
            End If
            GridRefresher.Invoke(gvInvoices)
            ' Clearing first is needed because each click adds two summary items. Without it,
            ' repeated clicks would stack duplicates.
            ListClearer.Invoke(GroupSummaryGetter.Invoke(gvInvoices))
            GroupIndexSetter.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(gvInvoices), StringTable2.GetString(17178)), ConstantTable.ReadInt32(56696))
            ReceiptPrinter2.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(gvInvoices), StringTable2.GetString(17178)), ConstantTable.ReadInt32(56700) <> 0)
            GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(gvInvoices), CType(ConstantTable.ReadInt32(56704), GroupFooterShowMode))
            ' The first item summarizes the grouped column itself. The second summarizes another
            ' column with a display format and is shown in the group footer under that column.
            countSummary = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(countSummary, StringTable2.GetString(17178))
            SummaryTypeSetter.Invoke(countSummary, CType(ConstantTable.ReadInt32(56708), SummaryItemType))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(gvInvoices), countSummary)
            totalSummary = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(totalSummary, StringTable2.GetString(27584))
            SummaryTypeSetter.Invoke(totalSummary, CType(ConstantTable.ReadInt32(56712), SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(totalSummary, StringTable2.GetString(31930))
            GroupFooterColumnSetter.Invoke(totalSummary, CypressHolder.Invoke(UnitHolder.Invoke(gvInvoices), StringTable2.GetString(27584)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(gvInvoices), totalSummary)
        End If
    End Sub
End Class
