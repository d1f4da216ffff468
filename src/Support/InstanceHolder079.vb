Namespace Global.Support
Friend NotInheritable Class InstanceHolder079
    ''' <summary>
    ''' The control's width, in inches.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Object) As Single
        Return CSng(control.Width)
    End Function

    Friend Shared Function Apply(ByVal control As Object) As Single
        Return Invoke(control)
    End Function
End Class
End Namespace
