' Turns the product grid into a grouped sales report when the report button is clicked. It resets
' the view's group summaries and shows the group panel and footers. Then, for due amount, profit
' and VAT-inclusive buy price, it sets a Custom column footer summary and adds a per-group Sum.
Imports Support
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns

Partial Public Class frmInvoiceMain
    Inherits System.Windows.Forms.Form

#Region "Group Product Sales"

    Public Sub GroupProductSale() Handles btnReportSaleDate.Click

        GridView_Products.RefreshData()
        ' Clearing first keeps repeated clicks from stacking duplicate Sum items in each group
        ' row.
        GridView_Products.GroupSummary.Clear()
        GridView_Products.OptionsView.ShowGroupPanel = True
        ' Group footers appear only for expanded groups.
        GridView_Products.OptionsView.GroupFooterShowMode = Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Dim col_GrofitInSalePercent As GridColumn
        Dim col As New GridColumn
        ' Each field name must match a column in the view, since the returned column is used
        ' without a check.
        col = GridView_Products.Columns.ColumnByFieldName(BaseProductsGridFieldNames.GroupEnabled)
        ' The GroupEnabled column's footer reports on the due-amount field, and Custom means its
        ' value comes from the view's custom summary calculation.
        col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        col.SummaryItem.FieldName = BaseProductsGridFieldNames.GroupDueAmount
        GridView_Products.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, BaseProductsGridFieldNames.GroupDueAmount)

        col_GrofitInSalePercent = New GridColumn
        col_GrofitInSalePercent = GridView_Products.Columns.ColumnByFieldName(BaseProductsGridFieldNames.GroupProductProfit)
        col_GrofitInSalePercent.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        col_GrofitInSalePercent.SummaryItem.FieldName = BaseProductsGridFieldNames.GroupProductProfit
        GridView_Products.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, BaseProductsGridFieldNames.GroupProductProfit)

        Dim col_PriceWithVatBuy As New GridColumn
        col_PriceWithVatBuy = GridView_Products.Columns.ColumnByFieldName(BaseProductsGridFieldNames.GroupPriceWithVatBuy)
        col_PriceWithVatBuy.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        col_PriceWithVatBuy.SummaryItem.FieldName = BaseProductsGridFieldNames.GroupPriceWithVatBuy
        GridView_Products.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, BaseProductsGridFieldNames.GroupPriceWithVatBuy)

    End Sub

#End Region

End Class
