Namespace Global.Support
Friend NotInheritable Class DataAdapterFactory
    ''' <summary>
    ''' An adapter that runs the query on the connection.
    ''' </summary>
    Friend Shared Function Invoke(ByVal sql As String, ByVal connection As System.Data.OleDb.OleDbConnection) As System.Data.OleDb.OleDbDataAdapter
        Return New System.Data.OleDb.OleDbDataAdapter(sql, connection)
    End Function
End Class
End Namespace
