Namespace Global.Support
Friend NotInheritable Class DataQuery
    ''' <summary>
    ''' The query's scalar result as text, "" for NULL (the database helper's GetMaxID).
    ''' </summary>
    Friend Shared Function Invoke(ByVal database As Global.BelriRia.clsDataBase, ByVal sql As String) As String
        Return database.GetMaxID(sql)
    End Function
End Class
End Namespace
