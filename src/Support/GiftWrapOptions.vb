Namespace Global.Support
Friend NotInheritable Class GiftWrapOptions
    ''' <summary>
    ''' The colour black.
    ''' </summary>
    Friend Shared Function Invoke() As Color
        Return Color.Black
    End Function

    Friend Shared Function Create() As Color
        Return Invoke()
    End Function
End Class
End Namespace
