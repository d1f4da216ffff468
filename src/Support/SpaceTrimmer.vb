Namespace Global.Support
Friend NotInheritable Class SpaceTrimmer
    ''' <summary>
    ''' The text with its leading and trailing spaces removed, so a text of spaces counts as empty;
    ''' Nothing gives "" (Trim).
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As String
        Return Strings.Trim(text)
    End Function
End Class
End Namespace
