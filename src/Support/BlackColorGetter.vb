Namespace Global.Support
Friend NotInheritable Class BlackColorGetter
    ''' <summary>
    ''' The colour black.
    ''' </summary>
    Friend Shared Function Invoke() As Color
        Return Color.Black
    End Function
End Class
End Namespace
