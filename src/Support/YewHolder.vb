Namespace Global.Support
Friend NotInheritable Class YewHolder
    ''' <summary>
    ''' The connection's State.
    ''' </summary>
    Friend Shared Function Invoke(ByVal connection As System.Data.OleDb.OleDbConnection) As ConnectionState
        Return connection.State
    End Function

    Friend Shared Function Apply(ByVal connection As System.Data.OleDb.OleDbConnection) As ConnectionState
        Return Invoke(connection)
    End Function

    Friend Shared Function Run(ByVal connection As System.Data.OleDb.OleDbConnection) As ConnectionState
        Return Invoke(connection)
    End Function
End Class
End Namespace
