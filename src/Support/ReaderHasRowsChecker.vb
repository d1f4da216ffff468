Namespace Global.Support
Friend NotInheritable Class ReaderHasRowsChecker
    ''' <summary>
    ''' Whether the reader's result has any row (HasRows).
    ''' </summary>
    Friend Shared Function Invoke(ByVal reader As System.Data.Common.DbDataReader) As Boolean
        Return reader.HasRows
    End Function
End Class
End Namespace
