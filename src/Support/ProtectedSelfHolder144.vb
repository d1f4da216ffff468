Namespace Global.Support
Friend NotInheritable Class ProtectedSelfHolder144
    ''' <summary>
    ''' Sets whether the user may resize the grid's rows (AllowUserToResizeRows).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.AllowUserToResizeRows = value
    End Sub

    Friend Shared Sub Apply(ByVal grid As DataGridView, ByVal value As Boolean)
        Invoke(grid, value)
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView, ByVal value As Boolean)
        Invoke(grid, value)
    End Sub
End Class
End Namespace
