Namespace Global.Support
Friend NotInheritable Class InstanceHolder021
    ''' <summary>
    ''' The control's width (Width).
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As Integer
        Return control.Width
    End Function

    Friend Shared Function Attach(ByVal control As Control) As Integer
        Return Invoke(control)
    End Function
End Class
End Namespace
