Namespace Global.Support
Friend NotInheritable Class NumberingFormatReader
    ''' <summary>
    ''' The numbering format table that the query gives, its columns named prefix, separator,
    ''' year, length and month (the database helper's SetupFormatNew).
    ''' </summary>
    Friend Shared Function Invoke(ByVal database As Global.BelriRia.clsDataBase, ByVal sql As String, ByVal prefix As String, ByVal separator As String, ByVal year As String, ByVal length As String, ByVal month As String) As DataTable
        Return database.SetupFormatNew(sql, prefix, separator, year, length, month)
    End Function
End Class
End Namespace
