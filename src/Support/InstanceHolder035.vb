Namespace Global.Support
Friend NotInheritable Class InstanceHolder035
    ''' <summary>
    ''' The column with the given name.
    ''' </summary>
    Friend Shared Function Invoke(ByVal columns As DataGridViewColumnCollection, ByVal columnName As String) As DataGridViewColumn
        Return columns(columnName)
    End Function

    Friend Shared Function Apply(ByVal columns As DataGridViewColumnCollection, ByVal columnName As String) As DataGridViewColumn
        Return Invoke(columns, columnName)
    End Function

    Friend Shared Function Run(ByVal columns As DataGridViewColumnCollection, ByVal columnName As String) As DataGridViewColumn
        Return Invoke(columns, columnName)
    End Function
End Class
End Namespace
