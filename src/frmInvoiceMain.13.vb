Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Partial Public Class frmInvoiceMain
    Inherits System.Windows.Forms.Form

#Region "Group Product Sales"

    ''' <summary>
    ''' Adds per-group sums for amount, profit and purchase price with tax.
    ''' </summary>
    Public Sub GroupProductSale()

        dgv.RefreshData()
        ' Cleared first so that calling this again does not stack duplicate group sums on the
        ' view.
        dgv.GroupSummary.Clear()
        dgv.OptionsView.ShowGroupPanel = True
        ' Group footers appear only under expanded groups, so collapsed groups show no totals.
        dgv.OptionsView.GroupFooterShowMode = Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Dim col_GrofitInSalePercent As GridColumn
        Dim col As New GridColumn
        ' The grid must already hold this column; ColumnByFieldName returns Nothing otherwise, and
        ' the next line then throws.
        col = dgv.Columns.ColumnByFieldName(Support.BaseProductsGridFieldNames.GroupEnabled)
        col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        col.SummaryItem.FieldName = Support.BaseProductsGridFieldNames.GroupDueAmount
        Dim groupItem As GridGroupSummaryItem = dgv.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, Support.BaseProductsGridFieldNames.GroupEnabled)

        col_GrofitInSalePercent = New GridColumn
        col_GrofitInSalePercent = dgv.Columns.ColumnByFieldName(Support.BaseProductsGridFieldNames.GroupProductProfit)
        col_GrofitInSalePercent.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        col_GrofitInSalePercent.SummaryItem.FieldName = Support.BaseProductsGridFieldNames.GroupProductProfit
        Dim groupItem_Profit As GridGroupSummaryItem = dgv.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, Support.BaseProductsGridFieldNames.GroupProductProfit)

        Dim col_PriceWithVatBuy As New GridColumn
        col_PriceWithVatBuy = dgv.Columns.ColumnByFieldName(Support.BaseProductsGridFieldNames.GroupPriceWithVatBuy)
        col_PriceWithVatBuy.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        col_PriceWithVatBuy.SummaryItem.FieldName = Support.BaseProductsGridFieldNames.GroupPriceWithVatBuy
        Dim groupItem_PriceWithVatBuy As GridGroupSummaryItem = dgv.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, Support.BaseProductsGridFieldNames.GroupPriceWithVatBuy)

    End Sub

#End Region

End Class
