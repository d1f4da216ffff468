Namespace Global.Support
Friend NotInheritable Class DateCalculator
    ''' <summary>
    ''' length characters of the text from the 1-based start (Mid).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal start As Integer, ByVal length As Integer) As String
        Return Strings.Mid(text, start, length)
    End Function
End Class
End Namespace
