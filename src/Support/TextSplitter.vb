Namespace Global.Support
Friend NotInheritable Class TextSplitter
    ''' <summary>
    ''' The text split at each delimiter (Split).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal delimiter As String, ByVal limit As Integer, ByVal compare As CompareMethod) As String()
        Return Strings.Split(text, delimiter, limit, compare)
    End Function
End Class
End Namespace
