Namespace Global.Support
''' <summary>
''' Execute, InvokeShared, InvokeStatic and Run all forward their argument unchanged to [Call], so
''' all five methods give the same answer for the same value.
''' </summary>
Friend NotInheritable Class NothingChecker
    ''' <summary>
    ''' True when the value is Nothing.
    ''' </summary>
    Friend Shared Function [Call](ByVal value As Object) As Boolean
        ' Only a Nothing reference gives True; DBNull.Value, an empty string and a boxed zero are
        ' objects, so each gives False.
        Return IsNothing(value)
    End Function

    Friend Shared Function Execute(ByVal value As Object) As Boolean
        Return [Call](value)
    End Function

    Friend Shared Function InvokeShared(ByVal value As Object) As Boolean
        Return [Call](value)
    End Function

    Friend Shared Function InvokeStatic(ByVal value As Object) As Boolean
        Return [Call](value)
    End Function

    Friend Shared Function Run(ByVal value As Object) As Boolean
        Return [Call](value)
    End Function
End Class
End Namespace
