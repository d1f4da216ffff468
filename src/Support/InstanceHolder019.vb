Namespace Global.Support
Friend NotInheritable Class InstanceHolder019
    ''' <summary>
    ''' Sets how clicks select the grid's cells (SelectionMode).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal mode As DataGridViewSelectionMode)
        grid.SelectionMode = mode
    End Sub

    Friend Shared Sub Apply(ByVal grid As DataGridView, ByVal mode As DataGridViewSelectionMode)
        Invoke(grid, mode)
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView, ByVal mode As DataGridViewSelectionMode)
        Invoke(grid, mode)
    End Sub
End Class
End Namespace
