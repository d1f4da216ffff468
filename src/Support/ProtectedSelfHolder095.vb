Namespace Global.Support
Friend NotInheritable Class ProtectedSelfHolder095
    ''' <summary>
    ''' Runs the command and gives back the reader over its rows (ExecuteReader).
    ''' </summary>
    Friend Shared Function Invoke(ByVal command As System.Data.OleDb.OleDbCommand) As System.Data.OleDb.OleDbDataReader
        Return command.ExecuteReader()
    End Function

    Friend Shared Function Apply(ByVal command As System.Data.OleDb.OleDbCommand) As System.Data.OleDb.OleDbDataReader
        Return Invoke(command)
    End Function

    Friend Shared Function Run(ByVal command As System.Data.OleDb.OleDbCommand) As System.Data.OleDb.OleDbDataReader
        Return Invoke(command)
    End Function
End Class
End Namespace
