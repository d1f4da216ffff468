Namespace Global.Support
Friend NotInheritable Class WindowLocator
    ''' <summary>
    ''' Whether the text matches the pattern, as Visual Basic's Like operator compares them.
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal pattern As String, ByVal compare As CompareMethod) As Boolean
        Return Microsoft.VisualBasic.CompilerServices.LikeOperator.LikeString(text, pattern, compare)
    End Function
End Class
End Namespace
