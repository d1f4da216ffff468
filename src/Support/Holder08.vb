Namespace Global.Support
Friend NotInheritable Class Holder08
    ''' <summary>
    ''' The value of the named column in the reader's current row.
    ''' </summary>
    Friend Shared Function Invoke(ByVal reader As System.Data.Common.DbDataReader, ByVal columnName As String) As Object
        Return reader(columnName)
    End Function
End Class
End Namespace
