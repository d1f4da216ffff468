Namespace Global.Support
Friend NotInheritable Class CharacterCodeReader
    ''' <summary>
    ''' The character code of the first character (Asc).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As Integer
        Return Strings.Asc(text)
    End Function
End Class
End Namespace
