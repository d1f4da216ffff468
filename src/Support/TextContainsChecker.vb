Namespace Global.Support
Friend NotInheritable Class TextContainsChecker
    ''' <summary>
    ''' Whether value occurs in the text.
    ''' </summary>
    Friend Shared Function Execute(ByVal text As String, ByVal value As String) As Boolean
        Return text.Contains(value)
    End Function
End Class
End Namespace
