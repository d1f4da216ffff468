Namespace Global.Support
Friend NotInheritable Class CommandConnectionSetter
    ''' <summary>
    ''' Sets the connection the command runs on.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal command As System.Data.OleDb.OleDbCommand, ByVal connection As System.Data.OleDb.OleDbConnection)
        command.Connection = connection
    End Sub
End Class
End Namespace
