Namespace Global.Support
Friend NotInheritable Class InstanceHolder126
    ''' <summary>
    ''' Moves the control to the left position, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Object, ByVal left As Single)
        control.Left = left
    End Sub

    Friend Shared Sub Apply(ByVal control As Object, ByVal left As Single)
        Invoke(control, left)
    End Sub

    Friend Shared Sub Run(ByVal control As Object, ByVal left As Single)
        Invoke(control, left)
    End Sub
End Class
End Namespace
