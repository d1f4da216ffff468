Namespace Global.Support
Friend NotInheritable Class FormNameSetter
    ''' <summary>
    ''' Sets the form's Name.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal form As Form, ByVal name As String)
        ' Name is the identifier that lookups by name use, not the caption the user sees.
        form.Name = name
    End Sub

    ''' <summary>
    ''' Apply forwards unchanged to Invoke.
    ''' </summary>
    Friend Shared Sub Apply(ByVal form As Form, ByVal name As String)
        Invoke(form, name)
    End Sub
End Class
End Namespace
