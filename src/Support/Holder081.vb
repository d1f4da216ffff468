Namespace Global.Support
Friend NotInheritable Class Holder081
    ''' <summary>
    ''' Opens the connection.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal connection As System.Data.OleDb.OleDbConnection)
        connection.Open()
    End Sub

    Friend Shared Sub Apply(ByVal connection As System.Data.OleDb.OleDbConnection)
        Invoke(connection)
    End Sub

    Friend Shared Sub Run(ByVal connection As System.Data.OleDb.OleDbConnection)
        Invoke(connection)
    End Sub
End Class
End Namespace
