Namespace Global.Support
Friend NotInheritable Class SuppressKeyPressSetter
    ''' <summary>
    ''' Sets whether the key's key-press is suppressed.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal e As KeyEventArgs, ByVal value As Boolean)
        e.SuppressKeyPress = value
    End Sub
End Class
End Namespace
