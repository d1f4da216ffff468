' Sets up summaries on the product grid view. Each method first runs SetUpGridData, clears the
' group summaries and turns on the footer. Then, for selected columns, it pairs a footer summary
' over all rows with a summary for each group. Column footers mostly show averages while group
' footers show sums or counts. Both methods rebuild the same group summary collection, so
' whichever runs last decides what the group footers show.
Imports Support
Imports ActiveReports
Imports BelriRia.clsCommon

Imports SOF
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Partial Public Class frmQuotationMain
    Inherits System.Windows.Forms.Form

    Private Sub BuildGroupSummaries()
        SetUpGridData(grdViewProduct)
        ' Clearing first keeps repeated calls from stacking duplicate group summary items for the
        ' same columns.
        grdViewProduct.GroupSummary.Clear()
        grdViewProduct.OptionsView.ShowFooter = True
        ' Group footers appear only for expanded groups, so a collapsed group shows no footer row.
        grdViewProduct.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Dim clsgrSmryItm As DevExpress.XtraGrid.GridGroupSummaryItem
        Dim Colprod As DevExpress.XtraGrid.Columns.GridColumn = Nothing

        ' The enum name must match a column in the grid view, because the next lines use the
        ' result directly.
        Colprod = grdViewProduct.Columns.Item(eProduct.prneprRate.ToString())
        Colprod.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Average
        Colprod.SummaryItem.DisplayFormat = getValue(Constants.eAverage)
        ' For example, rates 10 and 30 in one group and 20 in another give group footers of 40 and
        ' 20, while the column footer shows the overall average of 20.
        clsgrSmryItm = CType(grdViewProduct.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, eProduct.prneprRate.ToString()), DevExpress.XtraGrid.GridGroupSummaryItem)

        Colprod = grdViewProduct.Columns.Item(eProduct.prnefnTotalAmount.ToString())
        Colprod.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Average
        Colprod.SummaryItem.DisplayFormat = getValue(Constants.eSale)
        clsgrSmryItm = CType(grdViewProduct.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, eProduct.prnefnTotalAmount.ToString()), DevExpress.XtraGrid.GridGroupSummaryItem)
    End Sub

    Public Sub GroupAllDataProduct()
        SetUpGridData(grdViewProduct)
        grdViewProduct.GroupSummary.Clear()
        grdViewProduct.OptionsView.ShowFooter = True
        grdViewProduct.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded
        Dim clsgrSmryItm As DevExpress.XtraGrid.GridGroupSummaryItem
        Dim Colprod As DevExpress.XtraGrid.Columns.GridColumn = Nothing

        Colprod = grdViewProduct.Columns.Item(eProduct.prneprTitle.ToString())
        Colprod.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Colprod.SummaryItem.DisplayFormat = getValue(Constants.eProduct)
        ' Title uses Count at both levels, so each group footer shows how many product rows fall
        ' in that group.
        clsgrSmryItm = CType(grdViewProduct.GroupSummary.Add(DevExpress.Data.SummaryItemType.Count, eProduct.prneprTitle.ToString()), DevExpress.XtraGrid.GridGroupSummaryItem)

        Colprod = grdViewProduct.Columns.Item(eProduct.prneprGrandTotal.ToString())
        Colprod.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Average
        Colprod.SummaryItem.DisplayFormat = getValue(Constants.eAverage)
        clsgrSmryItm = CType(grdViewProduct.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, eProduct.prneprGrandTotal.ToString()), DevExpress.XtraGrid.GridGroupSummaryItem)

        Colprod = grdViewProduct.Columns.Item(eProduct.prnefnTotalAmount.ToString())
        Colprod.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Average
        Colprod.SummaryItem.DisplayFormat = getValue(Constants.eSale)
        clsgrSmryItm = CType(grdViewProduct.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, eProduct.prnefnTotalAmount.ToString()), DevExpress.XtraGrid.GridGroupSummaryItem)
    End Sub
End Class
