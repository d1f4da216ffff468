Namespace Global.Support
Friend NotInheritable Class SlotHolder010
    ''' <summary>
    ''' 1-based position of find in the text, 0 when absent (InStr).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal find As String, ByVal compare As CompareMethod) As Integer
        Return Strings.InStr(text, find, compare)
    End Function

    Friend Shared Function Run(ByVal text As String, ByVal find As String, ByVal compare As CompareMethod) As Integer
        Return Invoke(text, find, compare)
    End Function
End Class
End Namespace
