Namespace Global.Support
Friend NotInheritable Class PlanHolder
    ''' <summary>
    ''' A new command with no text and no connection.
    ''' </summary>
    Friend Shared Function Invoke() As System.Data.OleDb.OleDbCommand
        Return New System.Data.OleDb.OleDbCommand()
    End Function

    Friend Shared Function Apply() As System.Data.OleDb.OleDbCommand
        Return Invoke()
    End Function

    Friend Shared Function [Call]() As System.Data.OleDb.OleDbCommand
        Return Invoke()
    End Function

    Friend Shared Function Execute() As System.Data.OleDb.OleDbCommand
        Return Invoke()
    End Function

    Friend Shared Function Run() As System.Data.OleDb.OleDbCommand
        Return Invoke()
    End Function
End Class
End Namespace
