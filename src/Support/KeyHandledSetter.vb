Namespace Global.Support
Friend NotInheritable Class KeyHandledSetter
    ''' <summary>
    ''' Marks the key as handled (Handled), so the control does not act on it as well.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal e As KeyEventArgs, ByVal value As Boolean)
        e.Handled = value
    End Sub
End Class
End Namespace
