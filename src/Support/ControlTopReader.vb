Namespace Global.Support
Friend NotInheritable Class ControlTopReader
    ''' <summary>
    ''' The control's top edge (Top).
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As Integer
        Return control.Top
    End Function
End Class
End Namespace
