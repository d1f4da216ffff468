Namespace Global.Support
Friend NotInheritable Class InstanceHolder031
    ''' <summary>
    ''' Moves the control to the point (Location).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal location As Point)
        control.Location = location
    End Sub

    Friend Shared Sub Apply(ByVal control As Control, ByVal location As Point)
        Invoke(control, location)
    End Sub

    Friend Shared Sub Run(ByVal control As Control, ByVal location As Point)
        Invoke(control, location)
    End Sub
End Class
End Namespace
