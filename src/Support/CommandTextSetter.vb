Namespace Global.Support
Friend NotInheritable Class CommandTextSetter
    ''' <summary>
    ''' Sets the command's SQL text (CommandText).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal command As System.Data.OleDb.OleDbCommand, ByVal text As String)
        command.CommandText = text
    End Sub
End Class
End Namespace
