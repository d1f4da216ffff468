Namespace Global.Support
Friend NotInheritable Class ColumnByNameGetter
    ''' <summary>
    ''' The column with the given name.
    ''' </summary>
    Friend Shared Function Invoke(ByVal columns As DataGridViewColumnCollection, ByVal columnName As String) As DataGridViewColumn
        Return columns(columnName)
    End Function
End Class
End Namespace
