Namespace Global.Support
Friend NotInheritable Class OleDbDataAdapterFactory
    ''' <summary>
    ''' A data adapter whose select command is the given command.
    ''' </summary>
    Friend Shared Function InvokeStatic(ByVal command As System.Data.OleDb.OleDbCommand) As System.Data.OleDb.OleDbDataAdapter
        Return New System.Data.OleDb.OleDbDataAdapter(command)
    End Function
End Class
End Namespace
