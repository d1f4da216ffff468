Namespace Global.Support
Friend NotInheritable Class ConnectionCommandFactory
    ''' <summary>
    ''' A command for the SQL text on the connection.
    ''' </summary>
    Friend Shared Function Invoke(ByVal sql As String, ByVal connection As System.Data.OleDb.OleDbConnection) As System.Data.OleDb.OleDbCommand
        Return New System.Data.OleDb.OleDbCommand(sql, connection)
    End Function
End Class
End Namespace
