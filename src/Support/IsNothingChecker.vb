Namespace Global.Support
Friend NotInheritable Class IsNothingChecker
    ''' <summary>
    ''' Whether the value is Nothing (IsNothing).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Boolean
        Return IsNothing(value)
    End Function
End Class
End Namespace
