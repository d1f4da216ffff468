Namespace Global.Support
Friend NotInheritable Class Holder0342
    ''' <summary>
    ''' Sets whether several grid cells, rows or columns can be selected at once (MultiSelect).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.MultiSelect = value
    End Sub

    Friend Shared Sub Apply(ByVal grid As DataGridView, ByVal value As Boolean)
        Invoke(grid, value)
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView, ByVal value As Boolean)
        Invoke(grid, value)
    End Sub
End Class
End Namespace
