Namespace Global.Support
Friend NotInheritable Class TextLengthReader
    ''' <summary>
    ''' The length of the text (String.Length).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Integer
        Return text.Length
    End Function
End Class
End Namespace
