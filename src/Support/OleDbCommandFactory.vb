Namespace Global.Support
Friend NotInheritable Class OleDbCommandFactory
    ''' <summary>
    ''' A new command with no text and no connection.
    ''' </summary>
    Friend Shared Function Invoke() As System.Data.OleDb.OleDbCommand
        Return New System.Data.OleDb.OleDbCommand()
    End Function
End Class
End Namespace
