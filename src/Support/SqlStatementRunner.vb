Namespace Global.Support
Friend NotInheritable Class SqlStatementRunner
    ''' <summary>
    ''' Runs the statement through the database helper's DoSQL: True when it ran without an error.
    ''' </summary>
    Friend Shared Function Invoke(ByVal database As Global.BelriRia.clsDataBase, ByVal sql As String) As Boolean
        Return database.DoSQL(sql)
    End Function
End Class
End Namespace
