Namespace Global.Support
Friend NotInheritable Class CommandReaderExecutor
    ''' <summary>
    ''' Runs the command and gives back the reader over its rows (ExecuteReader).
    ''' </summary>
    Friend Shared Function Invoke(ByVal command As System.Data.OleDb.OleDbCommand) As System.Data.OleDb.OleDbDataReader
        Return command.ExecuteReader()
    End Function
End Class
End Namespace
