Namespace Global.Support
Friend NotInheritable Class DataGridViewMultiSelectSetter
    ''' <summary>
    ''' Sets whether several grid cells, rows or columns can be selected at once (MultiSelect).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.MultiSelect = value
    End Sub
End Class
End Namespace
