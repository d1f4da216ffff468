Namespace Global.Support
Friend NotInheritable Class SelfHolder141
    ''' <summary>
    ''' Whether the value is Nothing (IsNothing).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Boolean
        Return IsNothing(value)
    End Function

    Friend Shared Function Apply(ByVal value As Object) As Boolean
        Return Invoke(value)
    End Function

    Friend Shared Function InvokeShared(ByVal value As Object) As Boolean
        Return Invoke(value)
    End Function
End Class
End Namespace
