Namespace Global.Support
Friend NotInheritable Class ObjectDivider
    ''' <summary>
    ''' The value divided by the divisor.
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object, ByVal divisor As Object) As Object
        Return value / divisor
    End Function
End Class
End Namespace
