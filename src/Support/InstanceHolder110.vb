Namespace Global.Support
Friend NotInheritable Class InstanceHolder110
    ''' <summary>
    ''' The colour white.
    ''' </summary>
    Friend Shared Function Invoke() As Color
        Return Color.White
    End Function

    Friend Shared Function [Call]() As Color
        Return Invoke()
    End Function

    Friend Shared Function Create() As Color
        Return Invoke()
    End Function

    Friend Shared Function Evaluate() As Color
        Return Invoke()
    End Function

    Friend Shared Function Run() As Color
        Return Invoke()
    End Function
End Class
End Namespace
