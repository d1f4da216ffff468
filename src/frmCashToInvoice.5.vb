Imports BelriRia.clsDataBase
Imports BelriRia.DevForm
Imports BelriRia.frmInventories
Imports DevComponents.DotNetBar
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.ComponentModel
Imports Support

Partial Public Class frmCashToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LoadCashToInvoiceGrid(ByVal sender As Object, ByVal e As EventArgs)
        Dim ReqtSql As Long
        Dim Req As String
        Dim GridIView As GridView
        Try
            Req = "SELECT tbItem.ITM_ID, tbItem.ITM_Designation1, "
            Req = Req & "tbItemxClient.ITCL_DefaultPrice, "
            Req = Req & "tbItem.ITM_StockQuantity,  tbItem.ITM_ReservedQuantity, "
            ' Available quantity is stock minus reserved, e.g. 10 in stock with 3 reserved gives
            ' 7.
            Req = Req & "(([tbItem].[ITM_StockQuantity]-[tbItem].[ITM_ReservedQuantity])) AS Published, "
            Req = Req & "tbItem.ITM_IsStockManaged "
            Req = Req & "FROM (tbItem LEFT JOIN tbItemxClient ON tbItem.ITM_ID = tbItemxClient.ITCL_ITMID) "
            ' Filtering on a tbItemxClient column drops every article with no row for
            ' CashConractID, so only articles linked to the cash account are listed.
            Req = Req & "WHERE tbItemxClient.ITCL_CLTID=" & CashConractID
            SqlText = Req
            ' Clearing first keeps columns from a previous load out of the rebuilt grid.
            gvArticles.Columns.Clear()
            ConfigureGridColumns()
            GridIView = CType(gcArticles.MainView, GridView)
            ReqtSql = ConstruireChampGrid(SqlText, Me, GridIView, False)
            ' Column setup below runs even when ConstruireChampGrid returns ErreurSQL; if the
            ' named columns are missing, the lookups fail and the error reaches the message box.
            If ReqtSql <> ErreurSQL Then
                ConfigGrid(gcArticles, gvArticles)
            End If
            gvArticles.Columns("ITM_Designation1").OptionsColumn.AllowEdit = False
            gvArticles.Columns("ITM_Designation1").OptionsColumn.AllowFocus = True
            gvArticles.Columns("ITM_Designation1").OptionsColumn.ReadOnly = True
            gvArticles.Columns("ITM_Designation1").Caption = "Article"
            gvArticles.Columns("ITM_Designation1").Width = 50
            gvArticles.Columns("ITM_Designation1").Visible = True

            gvArticles.Columns("Published").OptionsColumn.AllowEdit = False
            gvArticles.Columns("Published").OptionsColumn.AllowFocus = True
            gvArticles.Columns("Published").OptionsColumn.ReadOnly = True
            gvArticles.Columns("Published").Caption = "Dispo"
            gvArticles.Columns("Published").Width = 20
            gvArticles.Columns("Published").Visible = True

            gvArticles.Columns("ITCL_DefaultPrice").OptionsColumn.AllowEdit = False
            gvArticles.Columns("ITCL_DefaultPrice").OptionsColumn.AllowFocus = True
            gvArticles.Columns("ITCL_DefaultPrice").OptionsColumn.ReadOnly = False
            gvArticles.Columns("ITCL_DefaultPrice").Caption = "Pu HT"
            gvArticles.Columns("ITCL_DefaultPrice").Width = 20
            gvArticles.Columns("ITCL_DefaultPrice").Visible = True

            ConfigureGridSummaries()
            ' These fields are loaded but hidden; Published already combines the stock and
            ' reserved quantities.
            gvArticles.Columns("ITM_StockQuantity").Visible = False
            gvArticles.Columns("ITM_ReservedQuantity").Visible = False
            gvArticles.Columns("ITM_IsStockManaged").Visible = False
            gvArticles.Columns("ITCL_DefaultPrice").DisplayFormat.FormatType = FormatType.Numeric
            ' Always two decimals with group separators, e.g. 1234.5 shows as 1,234.50.
            gvArticles.Columns("ITCL_DefaultPrice").DisplayFormat.FormatString = "###,###,##0.#0"


            gvArticles.Columns("Published").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            gvArticles.Columns("Published").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric

            ParamColsGrid(gcArticles)
            ' Only the column at index 0 gets RowNumUnboundExpr, so changing the select list or
            ' column setup order moves it.
            gvArticles.Columns(0).UnboundExpression = RowNumUnboundExpr
            gvArticles.Columns("Published").Summary.Clear()
            gvArticles.GroupSummary.Clear()
            gvArticles.Columns("Published").SummaryItem.SummaryType = SummaryItemType.Count
            gvArticles.Columns("Published").SummaryItem.FieldName = "Published"
            gvArticles.Columns("Published").SummaryItem.DisplayFormat = GetTooltip(30170)
            gvArticles.Columns("Published").Summary.Add(SummaryItemType.Count, "Published", "Dispo")

            gvArticles.GroupSummary.Clear()
            gvArticles.GroupSummary.Add(SummaryItemType.Count, "Published", gvArticles.Columns("Published"), GetTooltip(30170))
            gvArticles.Columns("Published").Caption = "Dispo"

            gvArticles.OptionsSelection.EnableAppearanceFocusedCell = True
            gvArticles.OptionsSelection.EnableAppearanceFocusedRow = True
            gvArticles.OptionsSelection.EnableAppearanceHideSelection = True
            gvArticles.Columns("Published").SummaryItem.SetSummary(SummaryItemType.Count, GetTooltip(30170))
            ' After this clear, the group count added above is the only summary still configured.
            gvArticles.Columns("Published").Summary.Clear()
            gvArticles.OptionsSelection.MultiSelect = True
            gvArticles.OptionsLayout.StoreAppearance = True
            Exit Sub
        Catch ex As Exception
            ' The error is only shown, so the grid can be left partly configured.
            Select Case MsgBox(Err.Description, vbOKOnly + vbCritical, Me.Text)
                Case vbOK
            End Select
        End Try
    End Sub
End Class
