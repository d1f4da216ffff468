Namespace Global.Support
Friend NotInheritable Class SearcherFactory
    ''' <summary>
    ''' A management searcher for the query.
    ''' </summary>
    Friend Shared Function Invoke(ByVal query As String) As System.Management.ManagementObjectSearcher
        Return New System.Management.ManagementObjectSearcher(query)
    End Function
End Class
End Namespace
