Namespace Global.Support
Friend NotInheritable Class QueryRecordCounter
    ''' <summary>
    ''' The number of rows that the query returns (clsDataBase.RecordCount).
    ''' </summary>
    Friend Shared Function Invoke(ByVal database As Global.BelriRia.clsDataBase, ByVal sql As String) As Long
        Return database.RecordCount(sql)
    End Function
End Class
End Namespace
