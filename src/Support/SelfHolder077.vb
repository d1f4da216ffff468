Namespace Global.Support
Friend NotInheritable Class SelfHolder077
    ''' <summary>
    ''' The value divided by the divisor.
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object, ByVal divisor As Object) As Object
        Return value / divisor
    End Function

    Friend Shared Function [Call](ByVal value As Object, ByVal divisor As Object) As Object
        Return Invoke(value, divisor)
    End Function

    Friend Shared Function Execute(ByVal value As Object, ByVal divisor As Object) As Object
        Return Invoke(value, divisor)
    End Function
End Class
End Namespace
