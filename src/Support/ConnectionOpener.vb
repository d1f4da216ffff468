Namespace Global.Support
Friend NotInheritable Class ConnectionOpener
    ''' <summary>
    ''' Opens the connection.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal connection As System.Data.OleDb.OleDbConnection)
        ' Opening an already open connection throws InvalidOperationException;
        ' ConnectionStateReader tells the current state beforehand.
        connection.Open()
    End Sub
End Class
End Namespace
