Namespace Global.Support
Friend NotInheritable Class KeyPressHandledSetter
    ''' <summary>
    ''' Sets whether the key press is Handled, so the control does not take the character.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal e As KeyPressEventArgs, ByVal value As Boolean)
        e.Handled = value
    End Sub
End Class
End Namespace
