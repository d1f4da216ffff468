Namespace Global.Support
Friend NotInheritable Class Holder20
    ''' <summary>
    ''' Sets how the grid sizes its columns (AutoSizeColumnsMode).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal mode As DataGridViewAutoSizeColumnsMode)
        grid.AutoSizeColumnsMode = mode
    End Sub

    Friend Shared Sub Apply(ByVal grid As DataGridView, ByVal mode As DataGridViewAutoSizeColumnsMode)
        Invoke(grid, mode)
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView, ByVal mode As DataGridViewAutoSizeColumnsMode)
        Invoke(grid, mode)
    End Sub
End Class
End Namespace
