Namespace Global.Support
Friend NotInheritable Class ObjectValueGetter
    ''' <summary>
    ''' The value itself (a boxed value type is copied).
    ''' </summary>
    Friend Shared Function [Call](ByVal value As Object) As Object
        Return System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value)
    End Function

    Friend Shared Function Execute(ByVal value As Object) As Object
        Return [Call](value)
    End Function
End Class
End Namespace
