Namespace Global.Support
Friend NotInheritable Class MemoryPool
    ''' <summary>
    ''' The leading number in the value (Val: 0 for empty or non-numeric text).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Double
        Return Val(value)
    End Function

    Friend Shared Function Apply(ByVal value As Object) As Double
        Return Invoke(value)
    End Function

    Friend Shared Function [Call](ByVal value As Object) As Double
        Return Invoke(value)
    End Function
End Class
End Namespace
