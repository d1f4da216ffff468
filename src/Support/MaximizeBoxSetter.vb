Namespace Global.Support
Friend NotInheritable Class MaximizeBoxSetter
    ''' <summary>
    ''' Sets whether the form shows a maximize box (MaximizeBox).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal form As Form, ByVal value As Boolean)
        form.MaximizeBox = value
    End Sub
End Class
End Namespace
