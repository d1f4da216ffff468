Namespace Global.Support
Friend NotInheritable Class OptionHolder
    ''' <summary>
    ''' Sets the control's width, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Object, ByVal width As Single)
        control.Width = width
    End Sub

    Friend Shared Sub Apply(ByVal control As Object, ByVal width As Single)
        Invoke(control, width)
    End Sub
End Class
End Namespace
