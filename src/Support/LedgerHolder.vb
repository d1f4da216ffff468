Namespace Global.Support
Friend NotInheritable Class LedgerHolder
    ''' <summary>
    ''' The value itself, boxed value types copied (as Object assignment does).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Object
        Return System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value)
    End Function

    Friend Shared Function Apply(ByVal value As Object) As Object
        Return Invoke(value)
    End Function

    Friend Shared Function [Call](ByVal value As Object) As Object
        Return Invoke(value)
    End Function

    Friend Shared Function Execute(ByVal value As Object) As Object
        Return Invoke(value)
    End Function
End Class
End Namespace
