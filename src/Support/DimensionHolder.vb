Namespace Global.Support
Friend NotInheritable Class DimensionHolder
    ''' <summary>
    ''' Sets the form's FormBorderStyle.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal form As Form, ByVal style As FormBorderStyle)
        form.FormBorderStyle = style
    End Sub

    Friend Shared Sub Apply(ByVal form As Form, ByVal style As FormBorderStyle)
        Invoke(form, style)
    End Sub

    Friend Shared Sub Attach(ByVal form As Form, ByVal style As FormBorderStyle)
        Invoke(form, style)
    End Sub
End Class
End Namespace
