Namespace Global.Support
Friend NotInheritable Class Holder23
    ''' <summary>
    ''' The value as a Double (CDbl: throws on empty or non-numeric text).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Double
        Return CDbl(value)
    End Function

    Friend Shared Function Apply(ByVal value As Object) As Double
        Return Invoke(value)
    End Function

    Friend Shared Function [Call](ByVal value As Object) As Double
        Return Invoke(value)
    End Function

    Friend Shared Function Execute(ByVal value As Object) As Double
        Return Invoke(value)
    End Function

    Friend Shared Function InvokeShared(ByVal value As Object) As Double
        Return Invoke(value)
    End Function

    Friend Shared Function InvokeStatic(ByVal value As Object) As Double
        Return Invoke(value)
    End Function

    Friend Shared Function Run(ByVal value As Object) As Double
        Return Invoke(value)
    End Function
End Class
End Namespace
