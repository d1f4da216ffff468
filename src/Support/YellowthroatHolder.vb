Namespace Global.Support
Friend NotInheritable Class YellowthroatHolder
    ''' <summary>
    ''' Sets whether the user may reorder the grid's columns by dragging (AllowUserToOrderColumns).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.AllowUserToOrderColumns = value
    End Sub

    Friend Shared Sub Apply(ByVal grid As DataGridView, ByVal value As Boolean)
        Invoke(grid, value)
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView, ByVal value As Boolean)
        Invoke(grid, value)
    End Sub
End Class
End Namespace
