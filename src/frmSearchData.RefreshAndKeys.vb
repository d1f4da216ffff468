' Gives the search form a refresh command and Enter-key handling on the results grid. Enter in the
' grid is passed to HandleGridCellClick with the current cell's position.
Partial Public Class frmSearchData
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Constructor"

#End Region

#Region "Declarations"

#End Region

#Region "Methods"

    ''' <summary>
    ''' Refreshing reruns LoadSearchResults, so the grid is rebuilt from a new search each time.
    ''' </summary>
    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As EventArgs) Handles itemRefresh.Click
        LoadSearchResults()
    End Sub

#End Region


    Private Sub HandleFormLoad(sender As Object, e As EventArgs)

    End Sub

    Private Sub HandleRecordCountCheck(sender As Object, e As EventArgs) Handles dgvData.DataSourceChanged
        If (grdView.RowCount > 0) = True Then

        End If
    End Sub

    Private Sub HandleGridKeyDown(sender As Object, e As KeyEventArgs) Handles dgvData.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter acts like clicking the current cell, when the grid has a current cell.
            If grdView.CurrentCell IsNot Nothing Then
                ' The arguments are given as column index, then row index, which is the order
                ' DataGridViewCellEventArgs takes.
                HandleGridCellClick(grdView, New DataGridViewCellEventArgs(grdView.CurrentCell.ColumnIndex, grdView.CurrentCell.RowIndex))
            End If
            ' This is set even when there is no current cell, so Enter never reaches the grid's
            ' default key handling.
            e.SuppressKeyPress = True
        End If
    End Sub
End Class
