' Holds two event handlers for this form: loading passes the form itself to FormCloser.Invoke,
' while the grid cell click handler has an empty body.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmSearchData
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Without a Handles clause, this runs only when attached to an event through AddHandler.
    ''' </summary>
    Private Sub HandleLoad(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormCloser.Invoke(Me)
    End Sub

    Private Sub HandleCellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub


End Class
