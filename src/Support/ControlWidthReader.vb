Namespace Global.Support
Friend NotInheritable Class ControlWidthReader
    ''' <summary>
    ''' The control's width (Width).
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As Integer
        Return control.Width
    End Function
End Class
End Namespace
