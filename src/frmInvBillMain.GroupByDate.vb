' Runs when a button is clicked: it shows a calendar form, then may rebuild the detail grid's
' grouping and summaries. Unless a database-state flag matches a stored value, it rebinds the grid
' to a freshly built invoice table and refreshes the form. It stops early if the view's row count
' equals a stored value. Otherwise it clears the view's group summaries, groups by one column,
' sets the footer mode and adds four summary items.
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmInvBillMain
    Inherits System.Windows.Forms.Form

    Private Sub ConfigureGroupSummaries(sender As Object, e As EventArgs) Handles btnItemGroupDateInvoice.Click

        ReportContext.ActiveDocument.Instance = My.Forms.frmCalendar
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.Instance)
        Dim item As GridGroupSummaryItem
        Dim item1 As GridGroupSummaryItem
        Dim item2 As GridGroupSummaryItem
        Dim item3 As GridGroupSummaryItem

        ' The initialization state, turned into 1 or 0, is compared with a stored integer; on a
        ' match the rebuild is skipped entirely.
        Dim flag As Boolean = If(DatabaseModule.IsInitialized, 1, 0) = ResourceReader.ReadInt32(53220)
        If Not flag Then
            ' Rebinding happens before any summary work, so the row count read below reflects the
            ' new table.
            GridBinder.Invoke(dgvinvdetmain, BuildInvoiceTable(CByte(ResourceReader.ReadInt32(53224))))
            FormRefresher.Invoke(Me)

            ' On an early exit, the summary setup from any earlier click is left in place, because
            ' the clear comes only after this check.
            flag = ViewRowCountReader.Invoke(grdViewDetl) = ResourceReader.ReadInt32(53228)
            If flag Then
                Exit Sub
            End If

            GridRefresher.Invoke(grdViewDetl)
            ' Clearing first keeps repeated clicks from stacking duplicate summary items.
            ListClearer.Invoke(GroupSummaryGetter.Invoke(grdViewDetl))
            ' The column is looked up by the same field name the first summary item uses, so the
            ' grouping column and that item stay paired.
            GroupIndexSetter.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(grdViewDetl), StringTable2.GetString(87861)), ResourceReader.ReadInt32(53232))
            ReceiptPrinter2.Invoke(CypressHolder.Invoke(UnitHolder.Invoke(grdViewDetl), StringTable2.GetString(87861)), ResourceReader.ReadInt32(53236) <> 0)
            GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(grdViewDetl), CType(ResourceReader.ReadInt32(53240), GroupFooterShowMode))

            ' Unlike the three items that follow, this one is given no footer column.
            item = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(item, StringTable2.GetString(87861))
            SummaryTypeSetter.Invoke(item, CType(ResourceReader.ReadInt32(53244), SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(item, StringTable2.GetString(31885))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(grdViewDetl), item)

            ' Each remaining item uses one name for both its field and its footer column, so the
            ' two cannot point at different columns.
            item1 = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(item1, StringTable2.GetString(27584))
            SummaryTypeSetter.Invoke(item1, CType(ResourceReader.ReadInt32(53248), SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(item1, StringTable2.GetString(31930))
            GroupFooterColumnSetter.Invoke(item1, CypressHolder.Invoke(UnitHolder.Invoke(grdViewDetl), StringTable2.GetString(27584)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(grdViewDetl), item1)

            item2 = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(item2, StringTable2.GetString(85260))
            SummaryTypeSetter.Invoke(item2, CType(ResourceReader.ReadInt32(53252), SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(item2, StringTable2.GetString(99182))
            GroupFooterColumnSetter.Invoke(item2, CypressHolder.Invoke(UnitHolder.Invoke(grdViewDetl), StringTable2.GetString(85260)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(grdViewDetl), item2)

            item3 = GroupSummaryItemFactory.Invoke()
            SummaryFieldNameSetter.Invoke(item3, StringTable2.GetString(85296))
            SummaryTypeSetter.Invoke(item3, CType(ResourceReader.ReadInt32(53256), SummaryItemType))
            SummaryDisplayFormatSetter.Invoke(item3, StringTable2.GetString(99217))
            GroupFooterColumnSetter.Invoke(item3, CypressHolder.Invoke(UnitHolder.Invoke(grdViewDetl), StringTable2.GetString(85296)))
            GroupSummaryItemAdder.Invoke(GroupSummaryGetter.Invoke(grdViewDetl), item3)
        End If

    End Sub
End Class
