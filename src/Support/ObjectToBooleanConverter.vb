Namespace Global.Support
Friend NotInheritable Class ObjectToBooleanConverter
    ''' <summary>
    ''' The value as a Boolean (CBool).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Boolean
        Return CBool(value)
    End Function
End Class
End Namespace
