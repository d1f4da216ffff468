Namespace Global.Support
Friend NotInheritable Class Formatter
    ''' <summary>
    ''' The last length characters of the text (Right).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal length As Integer) As String
        ' Right("12345", 2) gives "45". A length longer than the text gives the whole text, a
        ' Nothing text gives an empty string, and a negative length throws.
        Return Strings.Right(text, length)
    End Function

    ''' <summary>
    ''' Apply, Execute and Run each forward unchanged to Invoke, so all four give the same text.
    ''' </summary>
    Friend Shared Function Apply(ByVal text As String, ByVal length As Integer) As String
        Return Invoke(text, length)
    End Function

    Friend Shared Function Execute(ByVal text As String, ByVal length As Integer) As String
        Return Invoke(text, length)
    End Function

    Friend Shared Function Run(ByVal text As String, ByVal length As Integer) As String
        Return Invoke(text, length)
    End Function
End Class
End Namespace
