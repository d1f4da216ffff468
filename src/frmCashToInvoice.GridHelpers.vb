Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmCashToInvoice

    ''' <summary>
    ''' The client that stands for cash sales; the article list shows the articles linked to it.
    ''' No opener hands one on and nothing in the program sets it, so the article list
    ''' (LoadCashToInvoiceGrid) has no caller: the window lists the cash bills instead.
    ''' </summary>
    Friend CashConractID As Long

    ''' <summary>
    ''' What ConstruireChampGrid returns when its query fails.
    ''' </summary>
    Private Const ErreurSQL As Long = -1

    ''' <summary>
    ''' The unbound expression of the grid's first column; empty, so the column shows no computed
    ''' value.
    ''' </summary>
    Private Const RowNumUnboundExpr As String = ""

    ''' <summary>
    ''' Runs the query on the program's connection, binds its rows to the view's grid and builds
    ''' the view's columns from them. Gives the number of rows, or ErreurSQL when the query fails.
    ''' </summary>
    Private Function ConstruireChampGrid(ByVal sql As String, ByVal owner As Form, ByVal view As GridView, ByVal keepColumns As Boolean) As Long
        Try
            Dim table As New DataTable()
            Using adapter As New OleDbDataAdapter(sql, DatabaseModule.Connection)
                adapter.Fill(table)
            End Using
            view.GridControl.DataSource = table
            If Not keepColumns Then view.PopulateColumns()
            Return table.Rows.Count
        Catch ex As Exception
            MessageBox.Show(owner, ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ErreurSQL
        End Try
    End Function

    ''' <summary>
    ''' Fits the view's columns to their contents.
    ''' </summary>
    Private Sub ConfigGrid(ByVal grid As GridControl, ByVal view As GridView)
        view.BestFitColumns()
    End Sub

    ''' <summary>
    ''' Refreshes the rows that the grid's main view shows.
    ''' </summary>
    Private Sub ParamColsGrid(ByVal grid As GridControl)
        CType(grid.MainView, GridView).RefreshData()
    End Sub

    ''' <summary>
    ''' Shows the footer with the column summaries of the cash bills listed: how many bills (under
    ''' their number) and the total of their amounts.
    ''' </summary>
    Private Sub ConfigureGridSummaries()
        SplitsView.OptionsView.ShowFooter = True
        SplitsView.Columns(StringTable2.GetString(17092)).SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Count, StringTable2.GetString(30170))
        SplitsView.Columns(StringTable2.GetString(27584)).SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Sum, StringTable2.GetString(31930))
    End Sub
End Class
