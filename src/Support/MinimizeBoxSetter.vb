Namespace Global.Support
Friend NotInheritable Class MinimizeBoxSetter
    ''' <summary>
    ''' Sets whether the form shows a minimize box (MinimizeBox).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal form As Form, ByVal value As Boolean)
        form.MinimizeBox = value
    End Sub
End Class
End Namespace
