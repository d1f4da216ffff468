Namespace Global.Support
Friend NotInheritable Class ConnectionStateReader
    ''' <summary>
    ''' The connection's State.
    ''' </summary>
    Friend Shared Function Invoke(ByVal connection As System.Data.OleDb.OleDbConnection) As ConnectionState
        ' Open after ConnectionOpener, Closed after ConnectionCloser; comparing with
        ' ConnectionState.Open tells whether opening is still needed.
        Return connection.State
    End Function
End Class
End Namespace
