Namespace Global.Support
Friend NotInheritable Class TextPositionFinder
    ''' <summary>
    ''' 1-based position of find in the text, 0 when absent (InStr).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal find As String, ByVal compare As CompareMethod) As Integer
        Return Strings.InStr(text, find, compare)
    End Function
End Class
End Namespace
