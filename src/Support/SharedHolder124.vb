Namespace Global.Support
Friend NotInheritable Class SharedHolder124
    ''' <summary>
    ''' The value as a Double (CDbl); Nothing gives 0.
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
End Class
End Namespace
