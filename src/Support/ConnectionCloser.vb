Namespace Global.Support
Friend NotInheritable Class ConnectionCloser
    ''' <summary>
    ''' Closes the connection.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal connection As System.Data.OleDb.OleDbConnection)
        ' Afterwards ConnectionStateReader reads Closed; closing an already closed connection
        ' raises no error.
        connection.Close()
    End Sub
End Class
End Namespace
