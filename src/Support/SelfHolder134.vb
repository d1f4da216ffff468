Namespace Global.Support
Friend NotInheritable Class SelfHolder134
    ''' <summary>
    ''' The value itself, with a boxed value type copied, as Visual Basic does when it reads an Object
    ''' (GetObjectValue).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Object
        Return System.Runtime.CompilerServices.RuntimeHelpers.GetObjectValue(value)
    End Function

    Friend Shared Function Execute(ByVal value As Object) As Object
        Return Invoke(value)
    End Function

    Friend Shared Function Run(ByVal value As Object) As Object
        Return Invoke(value)
    End Function
End Class
End Namespace
