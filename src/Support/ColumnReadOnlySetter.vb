Namespace Global.Support
Friend NotInheritable Class ColumnReadOnlySetter
    ''' <summary>
    ''' Sets whether the column is ReadOnly.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewColumn, ByVal value As Boolean)
        column.ReadOnly = value
    End Sub
End Class
End Namespace
