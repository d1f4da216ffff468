Namespace Global.Support
Friend NotInheritable Class ProtectedSelfHolder054
    ''' <summary>
    ''' Whether value occurs in the text.
    ''' </summary>
    Friend Shared Function Execute(ByVal text As String, ByVal value As String) As Boolean
        Return text.Contains(value)
    End Function
End Class
End Namespace
