Namespace Global.Support
Friend NotInheritable Class ReaderCloser
    ''' <summary>
    ''' Closes the reader.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal reader As System.Data.Common.DbDataReader)
        reader.Close()
    End Sub
End Class
End Namespace
