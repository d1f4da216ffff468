Namespace Global.Support
Friend NotInheritable Class ControlLeftReader
    ''' <summary>
    ''' The control's left edge (Left).
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As Integer
        Return control.Left
    End Function
End Class
End Namespace
