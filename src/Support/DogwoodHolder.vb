Namespace Global.Support
Friend NotInheritable Class DogwoodHolder
    ''' <summary>
    ''' The two values joined as text (&).
    ''' </summary>
    Friend Shared Function Invoke(ByVal first As Object, ByVal second As Object) As String
        Return first & second
    End Function

    Friend Shared Function Apply(ByVal first As Object, ByVal second As Object) As String
        Return Invoke(first, second)
    End Function

    Friend Shared Function [Call](ByVal first As Object, ByVal second As Object) As String
        Return Invoke(first, second)
    End Function

    Friend Shared Function Execute(ByVal first As Object, ByVal second As Object) As String
        Return Invoke(first, second)
    End Function
End Class
End Namespace
