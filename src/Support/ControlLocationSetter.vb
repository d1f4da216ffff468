Namespace Global.Support
Friend NotInheritable Class ControlLocationSetter
    ''' <summary>
    ''' Moves the control to the point (Location).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal location As Point)
        control.Location = location
    End Sub
End Class
End Namespace
