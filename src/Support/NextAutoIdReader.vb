Namespace Global.Support
Friend NotInheritable Class NextAutoIdReader
    ''' <summary>
    ''' The next number after the query's scalar result, 1 when it gives NULL (the database
    ''' helper's SetupAutoID).
    ''' </summary>
    Friend Shared Function Invoke(ByVal database As Global.BelriRia.clsDataBase, ByVal sql As String) As Long
        Return database.SetupAutoID(sql)
    End Function
End Class
End Namespace
