Namespace Global.Support
Friend NotInheritable Class BackColorSetter
    ''' <summary>
    ''' Sets the control's background colour.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal color As Color)
        control.BackColor = color
    End Sub
End Class
End Namespace
