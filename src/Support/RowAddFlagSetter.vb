Namespace Global.Support
Friend NotInheritable Class RowAddFlagSetter
    ''' <summary>
    ''' Sets whether the grid offers an empty row for adding (AllowUserToAddRows).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.AllowUserToAddRows = value
    End Sub
End Class
End Namespace
