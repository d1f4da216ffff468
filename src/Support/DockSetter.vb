Namespace Global.Support
Friend NotInheritable Class DockSetter
    ''' <summary>
    ''' Sets how the control docks in its parent (Dock).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal dock As DockStyle)
        control.Dock = dock
    End Sub
End Class
End Namespace
