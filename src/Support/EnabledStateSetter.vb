Namespace Global.Support
Friend NotInheritable Class EnabledStateSetter
    ''' <summary>
    ''' Enables or disables the control.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal value As Boolean)
        control.Enabled = value
    End Sub

    ''' <summary>
    ''' Enables or disables the toolbar item.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal value As Boolean)
        item.Enabled = value
    End Sub

    Friend Shared Sub Apply(ByVal control As Control, ByVal value As Boolean)
        Invoke(control, value)
    End Sub

    Friend Shared Sub Apply(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal value As Boolean)
        Invoke(item, value)
    End Sub
End Class
End Namespace
