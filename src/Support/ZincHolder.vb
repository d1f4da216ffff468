Namespace Global.Support
Friend NotInheritable Class ZincHolder
    ''' <summary>
    ''' Runs the statement through the database helper's DoSQL: True when it ran without an error.
    ''' </summary>
    Friend Shared Function Invoke(ByVal database As Global.BelriRia.clsDataBase, ByVal sql As String) As Boolean
        Return database.DoSQL(sql)
    End Function

    Friend Shared Function Run(ByVal database As Global.BelriRia.clsDataBase, ByVal sql As String) As Boolean
        Return Invoke(database, sql)
    End Function
End Class
End Namespace
