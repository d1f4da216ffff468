Namespace Global.Support
Friend NotInheritable Class ControlTagSetter
    ''' <summary>
    ''' Keeps the value in the control's Tag.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal value As Object)
        control.Tag = value
    End Sub
End Class
End Namespace
