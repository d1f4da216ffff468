Namespace Global.Support
Friend NotInheritable Class Holder024
    ''' <summary>
    ''' Sets whether the user may delete rows from the grid.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.AllowUserToDeleteRows = value
    End Sub

    Friend Shared Sub Apply(ByVal grid As DataGridView, ByVal value As Boolean)
        Invoke(grid, value)
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView, ByVal value As Boolean)
        Invoke(grid, value)
    End Sub
End Class
End Namespace
