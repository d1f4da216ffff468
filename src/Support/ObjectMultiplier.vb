Namespace Global.Support
Friend NotInheritable Class ObjectMultiplier
    ''' <summary>
    ''' The product of the two values (quantity times price, amount times rate).
    ''' </summary>
    Friend Shared Function Invoke(ByVal first As Object, ByVal second As Object) As Object
        Return first * second
    End Function
End Class
End Namespace
