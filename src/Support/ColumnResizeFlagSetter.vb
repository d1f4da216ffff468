Namespace Global.Support
Friend NotInheritable Class ColumnResizeFlagSetter
    ''' <summary>
    ''' Sets whether the user may resize the grid's columns.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.AllowUserToResizeColumns = value
    End Sub
End Class
End Namespace
