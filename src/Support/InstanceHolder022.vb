Namespace Global.Support
Friend NotInheritable Class InstanceHolder022
    ''' <summary>
    ''' The row's value in the named column.
    ''' </summary>
    Friend Shared Function Invoke(ByVal row As DataRow, ByVal columnName As String) As Object
        Return row(columnName)
    End Function

    Friend Shared Function Run(ByVal row As DataRow, ByVal columnName As String) As Object
        Return Invoke(row, columnName)
    End Function
End Class
End Namespace
