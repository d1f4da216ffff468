Namespace Global.Support
Friend NotInheritable Class ControlHeightReader
    ''' <summary>
    ''' The control's height (Height).
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As Integer
        Return control.Height
    End Function
End Class
End Namespace
