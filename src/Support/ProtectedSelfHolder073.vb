Namespace Global.Support
Friend NotInheritable Class ProtectedSelfHolder073
    ''' <summary>
    ''' The data set's tables.
    ''' </summary>
    Friend Shared Function Invoke(ByVal data As DataSet) As DataTableCollection
        Return data.Tables
    End Function

    Friend Shared Function Run(ByVal data As DataSet) As DataTableCollection
        Return Invoke(data)
    End Function
End Class
End Namespace
