Namespace Global.Support
Friend NotInheritable Class TypeFromHandleResolver
    ''' <summary>
    ''' The type that the runtime type handle stands for.
    ''' </summary>
    Friend Shared Function [Call](ByVal handle As RuntimeTypeHandle) As Type
        Return Type.GetTypeFromHandle(handle)
    End Function
End Class
End Namespace
