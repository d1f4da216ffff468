Namespace Global.Support
Friend NotInheritable Class Holder049
    ''' <summary>
    ''' Sets whether the form shows its control box in the caption bar (ControlBox).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal form As Form, ByVal value As Boolean)
        form.ControlBox = value
    End Sub

    Friend Shared Sub Apply(ByVal form As Form, ByVal value As Boolean)
        Invoke(form, value)
    End Sub

    Friend Shared Sub Attach(ByVal form As Form, ByVal value As Boolean)
        Invoke(form, value)
    End Sub
End Class
End Namespace
