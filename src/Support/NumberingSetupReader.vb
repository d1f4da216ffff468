Namespace Global.Support
Friend NotInheritable Class NumberingSetupReader
    ''' <summary>
    ''' The numbering settings row that the query selects, with its prefix, separator, year and
    ''' length fields under the names given (the database helper's SetupFormat).
    ''' </summary>
    Friend Shared Function Invoke(ByVal database As Global.BelriRia.clsDataBase, ByVal sql As String, ByVal prefixField As String, ByVal separatorField As String, ByVal yearField As String, ByVal lengthField As String) As DataTable
        Return database.SetupFormat(sql, prefixField, separatorField, yearField, lengthField)
    End Function
End Class
End Namespace
