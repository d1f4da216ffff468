Namespace Global.Support
Friend NotInheritable Class KestrelHolder
    ''' <summary>
    ''' The number of rows in the grid (RowCount), the bound of a loop over its rows.
    ''' </summary>
    Friend Shared Function GetLimit(ByVal grid As DataGridView) As Integer
        Return grid.RowCount
    End Function

    Friend Shared Function Invoke(ByVal grid As DataGridView) As Integer
        Return GetLimit(grid)
    End Function
End Class
End Namespace
