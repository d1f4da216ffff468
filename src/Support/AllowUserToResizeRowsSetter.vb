Namespace Global.Support
Friend NotInheritable Class AllowUserToResizeRowsSetter
    ''' <summary>
    ''' Sets whether the user may resize the grid's rows (AllowUserToResizeRows).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.AllowUserToResizeRows = value
    End Sub
End Class
End Namespace
