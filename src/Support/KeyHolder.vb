Namespace Global.Support
Friend NotInheritable Class KeyHolder
    ''' <summary>
    ''' The objects that the searcher's query finds (Get).
    ''' </summary>
    Friend Shared Function [Call](ByVal searcher As System.Management.ManagementObjectSearcher) As System.Management.ManagementObjectCollection
        Return searcher.Get()
    End Function
End Class
End Namespace
