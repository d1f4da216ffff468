Namespace Global.Support
Friend NotInheritable Class WhiteColorGetter
    ''' <summary>
    ''' The colour white.
    ''' </summary>
    Friend Shared Function Invoke() As Color
        Return Color.White
    End Function
End Class
End Namespace
