Namespace Global.Support
Friend NotInheritable Class ProtectedSelfHolder136
    ''' <summary>
    ''' Sets whether the control is Visible.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal value As Boolean)
        control.Visible = value
    End Sub

    Friend Shared Sub Run(ByVal control As Control, ByVal value As Boolean)
        Invoke(control, value)
    End Sub
End Class
End Namespace
