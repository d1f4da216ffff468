Namespace Global.Support
Friend NotInheritable Class ControlBackColorSetter
    ''' <summary>
    ''' Sets the control's BackColor.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal color As Color)
        control.BackColor = color
    End Sub
End Class
End Namespace
