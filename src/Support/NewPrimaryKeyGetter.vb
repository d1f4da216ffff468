Namespace Global.Support
Friend NotInheritable Class NewPrimaryKeyGetter
    ''' <summary>
    ''' The key for a new record: the query's result plus one, or 1 when it gives NULL (the database
    ''' helper's SetupNewPK).
    ''' </summary>
    Friend Shared Function Invoke(ByVal database As Global.BelriRia.clsDataBase, ByVal sql As String) As Long
        Return database.SetupNewPK(sql)
    End Function
End Class
End Namespace
