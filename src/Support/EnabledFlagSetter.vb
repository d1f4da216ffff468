Namespace Global.Support
Friend NotInheritable Class EnabledFlagSetter
    ''' <summary>
    ''' Enables or disables the field.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal value As Boolean)
        control.Enabled = value
    End Sub
End Class
End Namespace
