Namespace Global.Support
Friend NotInheritable Class RecordCountReader
    ''' <summary>
    ''' The number of rows the query gives, through the database helper.
    ''' </summary>
    Friend Shared Function Invoke(ByVal database As Global.BelriRia.clsDataBase, ByVal sql As String) As Long
        Return database.RecordCount(sql)
    End Function
End Class
End Namespace
