Namespace Global.Support
Friend NotInheritable Class TextConcatenator
    ''' <summary>
    ''' The two values joined as text (&).
    ''' </summary>
    Friend Shared Function Invoke(ByVal first As Object, ByVal second As Object) As String
        Return first & second
    End Function
End Class
End Namespace
