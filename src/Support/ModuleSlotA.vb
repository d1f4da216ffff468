Namespace Global.Support
Friend NotInheritable Class ModuleSlotA
    ''' <summary>
    ''' The named property of a management object.
    ''' </summary>
    Friend Shared Function [Call](ByVal item As System.Management.ManagementBaseObject, ByVal propertyName As String) As Object
        Return item(propertyName)
    End Function
End Class
End Namespace
