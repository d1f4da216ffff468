Namespace Global.Support
Friend NotInheritable Class DataSetTablesReader
    ''' <summary>
    ''' The data set's tables.
    ''' </summary>
    Friend Shared Function Invoke(ByVal data As DataSet) As DataTableCollection
        Return data.Tables
    End Function
End Class
End Namespace
