Namespace Global.Support
Friend NotInheritable Class VesperHolder
    ''' <summary>
    ''' Sets whether the form shows a maximize box (MaximizeBox).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal form As Form, ByVal value As Boolean)
        form.MaximizeBox = value
    End Sub

    Friend Shared Sub Apply(ByVal form As Form, ByVal value As Boolean)
        Invoke(form, value)
    End Sub

    Friend Shared Sub Attach(ByVal form As Form, ByVal value As Boolean)
        Invoke(form, value)
    End Sub
End Class
End Namespace
