Namespace Global.Support
Friend NotInheritable Class PolicyHolder
    ''' <summary>
    ''' The text with every oldValue replaced by newValue (String.Replace; an empty oldValue throws).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal oldValue As String, ByVal newValue As String) As String
        Return text.Replace(oldValue, newValue)
    End Function

    Friend Shared Function Apply(ByVal text As String, ByVal oldValue As String, ByVal newValue As String) As String
        Return Invoke(text, oldValue, newValue)
    End Function

    Friend Shared Function Execute(ByVal text As String, ByVal oldValue As String, ByVal newValue As String) As String
        Return Invoke(text, oldValue, newValue)
    End Function

    Friend Shared Function Run(ByVal text As String, ByVal oldValue As String, ByVal newValue As String) As String
        Return Invoke(text, oldValue, newValue)
    End Function
End Class
End Namespace
