Namespace Global.Support
Friend NotInheritable Class ControlBoxSetter
    ''' <summary>
    ''' Sets whether the form shows its control box in the caption bar (ControlBox).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal form As Form, ByVal value As Boolean)
        form.ControlBox = value
    End Sub
End Class
End Namespace
