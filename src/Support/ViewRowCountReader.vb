Namespace Global.Support
Friend NotInheritable Class ViewRowCountReader
    ''' <summary>
    ''' The number of rows the view shows.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As Integer
        Return view.RowCount
    End Function
End Class
End Namespace
