Namespace Global.Support
Friend NotInheritable Class FormBorderStyleSetter
    ''' <summary>
    ''' Sets the form's FormBorderStyle.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal form As Form, ByVal style As FormBorderStyle)
        form.FormBorderStyle = style
    End Sub
End Class
End Namespace
