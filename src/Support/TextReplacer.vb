Namespace Global.Support
Friend NotInheritable Class TextReplacer
    ''' <summary>
    ''' The text with every oldValue replaced by newValue (Replace): an empty oldValue leaves the text as it is, and an empty text gives Nothing.
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal oldValue As String, ByVal newValue As String) As String
        Return Strings.Replace(text, oldValue, newValue)
    End Function
End Class
End Namespace
