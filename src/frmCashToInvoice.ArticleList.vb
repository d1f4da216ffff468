' Fills the Splits grid with the articles priced for the cash contract and then shapes its
' columns. A query joins items to their per-client price rows and computes an available quantity.
' ConstruireChampGrid runs that query into the grid's main view. The handler then sets captions,
' widths, edit flags, display formats and count summaries on the resulting columns. Those columns
' are looked up by the query's field names, so renaming an alias in the SQL means updating the
' lookups below.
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

    ''' <summary>
    ''' The sender and event arguments are never read, so the method can also be called directly
    ''' with Nothing.
    ''' </summary>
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
            ' The filter is on the right-hand table, so items with no price row for CashConractID
            ' are dropped, and only priced items appear.
            Req = Req & "WHERE tbItemxClient.ITCL_CLTID=" & CashConractID
            SqlText = Req
            ' Clearing first keeps columns from an earlier load from mixing with the rebuilt set.
            SplitsView.Columns.Clear()
            ConfigureGridColumns()
            GridIView = CType(Splits.MainView, GridView)
            ReqtSql = ConstruireChampGrid(SqlText, Me, GridIView, False)
            ' Only the grid-wide configuration depends on the query succeeding. The per-column
            ' setup below runs either way.
            If ReqtSql <> ErreurSQL Then
                ConfigGrid(Splits, SplitsView)
            End If
            SplitsView.Columns("ITM_Designation1").OptionsColumn.AllowEdit = False
            SplitsView.Columns("ITM_Designation1").OptionsColumn.AllowFocus = True
            SplitsView.Columns("ITM_Designation1").OptionsColumn.ReadOnly = True
            SplitsView.Columns("ITM_Designation1").Caption = "Article"
            SplitsView.Columns("ITM_Designation1").Width = 50
            SplitsView.Columns("ITM_Designation1").Visible = True

            SplitsView.Columns("Published").OptionsColumn.AllowEdit = False
            SplitsView.Columns("Published").OptionsColumn.AllowFocus = True
            SplitsView.Columns("Published").OptionsColumn.ReadOnly = True
            SplitsView.Columns("Published").Caption = "Dispo"
            SplitsView.Columns("Published").Width = 20
            SplitsView.Columns("Published").Visible = True

            SplitsView.Columns("ITCL_DefaultPrice").OptionsColumn.AllowEdit = False
            SplitsView.Columns("ITCL_DefaultPrice").OptionsColumn.AllowFocus = True
            ' AllowEdit is False above, so the price still cannot be edited in the cell, only
            ' focused.
            SplitsView.Columns("ITCL_DefaultPrice").OptionsColumn.ReadOnly = False
            SplitsView.Columns("ITCL_DefaultPrice").Caption = "Pu HT"
            SplitsView.Columns("ITCL_DefaultPrice").Width = 20
            SplitsView.Columns("ITCL_DefaultPrice").Visible = True

            ConfigureGridSummaries()
            SplitsView.Columns("ITM_StockQuantity").Visible = False
            SplitsView.Columns("ITM_ReservedQuantity").Visible = False
            SplitsView.Columns("ITM_IsStockManaged").Visible = False
            SplitsView.Columns("ITCL_DefaultPrice").DisplayFormat.FormatType = FormatType.Numeric
            ' Forces two decimals with group separators, e.g. 1234.5 shows as 1,234.50 in an
            ' English culture.
            SplitsView.Columns("ITCL_DefaultPrice").DisplayFormat.FormatString = "###,###,##0.#0"


            SplitsView.Columns("Published").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
            SplitsView.Columns("Published").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric

            ParamColsGrid(Splits)
            ' The first column in the collection after ParamColsGrid gets RowNumUnboundExpr as its
            ' unbound expression.
            SplitsView.Columns(0).UnboundExpression = RowNumUnboundExpr
            SplitsView.Columns("Published").Summary.Clear()
            SplitsView.GroupSummary.Clear()
            SplitsView.Columns("Published").SummaryItem.SummaryType = SummaryItemType.Count
            SplitsView.Columns("Published").SummaryItem.FieldName = "Published"
            SplitsView.Columns("Published").SummaryItem.DisplayFormat = StringTable2.GetString(30170)
            SplitsView.Columns("Published").Summary.Add(SummaryItemType.Count, "Published", "Dispo")

            SplitsView.GroupSummary.Clear()
            ' Group rows show how many Published values each group holds, using text entry 30170
            ' as the format.
            SplitsView.GroupSummary.Add(SummaryItemType.Count, "Published", SplitsView.Columns("Published"), StringTable2.GetString(30170))
            SplitsView.Columns("Published").Caption = "Dispo"

            SplitsView.OptionsSelection.EnableAppearanceFocusedCell = True
            SplitsView.OptionsSelection.EnableAppearanceFocusedRow = True
            SplitsView.OptionsSelection.EnableAppearanceHideSelection = True
            SplitsView.Columns("Published").SummaryItem.SetSummary(SummaryItemType.Count, StringTable2.GetString(30170))
            ' This clears the Published column's Summary collection after SetSummary, as the last
            ' summary step of the load. The group count added above is not affected.
            SplitsView.Columns("Published").Summary.Clear()
            ' Several article rows can be selected at once.
            SplitsView.OptionsSelection.MultiSelect = True
            SplitsView.OptionsLayout.StoreAppearance = True
            Exit Sub
        Catch ex As Exception
            ' Any failure, including a field name the query did not produce, lands here. The error
            ' is shown under the form's title and the load stops with the grid partly configured.
            Select Case MsgBox(Err.Description, vbOKOnly + vbCritical, Me.Text)
                Case vbOK
            End Select
        End Try
    End Sub
End Class
