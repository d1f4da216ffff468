Namespace Global.Support
Friend NotInheritable Class WhiteSpaceTrimmer
    ''' <summary>
    ''' The text without leading and trailing white space (String.Trim).
    ''' </summary>
    Friend Shared Function Execute(ByVal text As String) As String
        Return text.Trim()
    End Function
End Class
End Namespace
