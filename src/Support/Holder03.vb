Namespace Global.Support
Friend NotInheritable Class Holder03
    ''' <summary>
    ''' The value as a Boolean (CBool).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Boolean
        Return CBool(value)
    End Function

    Friend Shared Function Apply(ByVal value As Object) As Boolean
        Return Invoke(value)
    End Function

    Friend Shared Function Run(ByVal value As Object) As Boolean
        Return Invoke(value)
    End Function
End Class
End Namespace
