Namespace Global.Support
Friend NotInheritable Class CheckHandler
    ''' <summary>
    ''' Sets whether the user may resize the grid's columns.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.AllowUserToResizeColumns = value
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView, ByVal value As Boolean)
        Invoke(grid, value)
    End Sub
End Class
End Namespace
