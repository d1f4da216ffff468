Namespace Global.Support
Friend NotInheritable Class ProtectedSelfHolder119
    ''' <summary>
    ''' Sets the height of the grid's column header row (ColumnHeadersHeight).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal height As Integer)
        grid.ColumnHeadersHeight = height
    End Sub

    Friend Shared Sub Apply(ByVal grid As DataGridView, ByVal height As Integer)
        Invoke(grid, height)
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView, ByVal height As Integer)
        Invoke(grid, height)
    End Sub
End Class
End Namespace
