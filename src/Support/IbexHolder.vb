Namespace Global.Support
Friend NotInheritable Class IbexHolder
    ''' <summary>
    ''' Sets how the grid sizes its column header row (ColumnHeadersHeightSizeMode).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal mode As DataGridViewColumnHeadersHeightSizeMode)
        grid.ColumnHeadersHeightSizeMode = mode
    End Sub

    Friend Shared Sub Apply(ByVal grid As DataGridView, ByVal mode As DataGridViewColumnHeadersHeightSizeMode)
        Invoke(grid, mode)
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView, ByVal mode As DataGridViewColumnHeadersHeightSizeMode)
        Invoke(grid, mode)
    End Sub
End Class
End Namespace
