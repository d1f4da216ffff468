Namespace Global.Support
Friend NotInheritable Class ExpiryMonitor
    ''' <summary>
    ''' The value as a whole number (Long).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Long
        Return CLng(value)
    End Function

    Friend Shared Function Apply(ByVal value As Object) As Long
        Return Invoke(value)
    End Function

    Friend Shared Function [Call](ByVal value As Object) As Long
        Return Invoke(value)
    End Function

    Friend Shared Function Execute(ByVal value As Object) As Long
        Return Invoke(value)
    End Function
End Class
End Namespace
