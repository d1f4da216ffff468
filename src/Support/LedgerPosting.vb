Namespace Global.Support
Friend NotInheritable Class LedgerPosting
    ''' <summary>
    ''' Sets whether the grid offers an empty row for adding (AllowUserToAddRows).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.AllowUserToAddRows = value
    End Sub

    Friend Shared Sub Apply(ByVal grid As DataGridView, ByVal value As Boolean)
        Invoke(grid, value)
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView, ByVal value As Boolean)
        Invoke(grid, value)
    End Sub
End Class
End Namespace
