Namespace Global.Support
Friend NotInheritable Class DataReaderAdvancer
    ''' <summary>
    ''' Moves the reader to its next row: False when there is none (Read).
    ''' </summary>
    Friend Shared Function Invoke(ByVal reader As System.Data.Common.DbDataReader) As Boolean
        Return reader.Read()
    End Function
End Class
End Namespace
