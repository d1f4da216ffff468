Namespace Global.Support
Friend NotInheritable Class SwiftHolder
    ''' <summary>
    ''' Sets whether the key's key-press is suppressed.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal e As KeyEventArgs, ByVal value As Boolean)
        e.SuppressKeyPress = value
    End Sub

    Friend Shared Sub Apply(ByVal e As KeyEventArgs, ByVal value As Boolean)
        Invoke(e, value)
    End Sub
End Class
End Namespace
