Namespace Global.Support
Friend NotInheritable Class Holder029
    ''' <summary>
    ''' Lets the user use the control, or greys it out (Enabled).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal enabled As Boolean)
        control.Enabled = enabled
    End Sub

    Friend Shared Sub Apply(ByVal control As Control, ByVal enabled As Boolean)
        Invoke(control, enabled)
    End Sub

    Friend Shared Sub Run(ByVal control As Control, ByVal enabled As Boolean)
        Invoke(control, enabled)
    End Sub
End Class
End Namespace
