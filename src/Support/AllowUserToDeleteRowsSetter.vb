Namespace Global.Support
Friend NotInheritable Class AllowUserToDeleteRowsSetter
    ''' <summary>
    ''' Sets whether the user may delete rows from the grid.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.AllowUserToDeleteRows = value
    End Sub
End Class
End Namespace
