Namespace Global.Support
Friend NotInheritable Class ControlLeftSetter
    ''' <summary>
    ''' Moves the control's left edge to the given x (Left).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal left As Integer)
        control.Left = left
    End Sub
End Class
End Namespace
