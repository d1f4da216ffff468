Namespace Global.Support
Friend NotInheritable Class LoginValidator
    ''' <summary>
    ''' Sets whether the key press is Handled, so the control does not take the character.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal e As KeyPressEventArgs, ByVal value As Boolean)
        e.Handled = value
    End Sub

    Friend Shared Sub Apply(ByVal e As KeyPressEventArgs, ByVal value As Boolean)
        Invoke(e, value)
    End Sub

    Friend Shared Sub Execute(ByVal e As KeyPressEventArgs, ByVal value As Boolean)
        Invoke(e, value)
    End Sub

    Friend Shared Sub Run(ByVal e As KeyPressEventArgs, ByVal value As Boolean)
        Invoke(e, value)
    End Sub
End Class
End Namespace
