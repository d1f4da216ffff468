' Sets up the product grid's footer and group summaries. It refreshes the view, clears earlier
' group summaries, and sets footer options from integer resources cast to DevExpress enums. Then,
' for three columns looked up by name, it sets a footer summary type and display format and adds a
' matching group summary. Since the clear runs first, calling it again replaces the group
' summaries rather than adding duplicates.
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    Public Sub GroupProductSale()

        Me.grdViewProducts.RefreshData()
        Me.grdViewProducts.GroupSummary.Clear()
        Me.grdViewProducts.OptionsView.ShowFooter = ResourceReader.ReadInt32(125320) <> 0
        Me.grdViewProducts.OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(125324), GroupFooterShowMode)

        Dim columnNoBuy As GridColumn
        Dim columnNoMaam As GridColumn = New GridColumn
        ' The looked-up name must match an existing column in the view, because the returned
        ' column is used without a check.
        columnNoMaam = Me.grdViewProducts.Columns(StringTable2.GetString(18436))
        columnNoMaam.SummaryItem.SummaryType = CType(ResourceReader.ReadInt32(125328), SummaryItemType)
        columnNoMaam.SummaryItem.DisplayFormat = StringTable2.GetString(31600)
        ' The group summary is tied to the same field name as the column, so group rows show a
        ' per-group value beside the footer total.
        Me.grdViewProducts.GroupSummary.Add(CType(ResourceReader.ReadInt32(125332), SummaryItemType), StringTable2.GetString(18436))

        columnNoBuy = New GridColumn
        columnNoBuy = Me.grdViewProducts.Columns(StringTable2.GetString(27700))
        columnNoBuy.SummaryItem.SummaryType = CType(ResourceReader.ReadInt32(125336), SummaryItemType)
        columnNoBuy.SummaryItem.DisplayFormat = StringTable2.GetString(31518)
        Me.grdViewProducts.GroupSummary.Add(CType(ResourceReader.ReadInt32(125340), SummaryItemType), StringTable2.GetString(27700))

        Dim columnOther As GridColumn = New GridColumn
        columnOther = Me.grdViewProducts.Columns(StringTable2.GetString(235954))
        columnOther.SummaryItem.SummaryType = CType(ResourceReader.ReadInt32(125344), SummaryItemType)
        columnOther.SummaryItem.DisplayFormat = StringTable2.GetString(31559)
        Me.grdViewProducts.GroupSummary.Add(CType(ResourceReader.ReadInt32(125348), SummaryItemType), StringTable2.GetString(235954))

    End Sub

End Class
