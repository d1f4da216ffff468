Namespace Global.Support
Friend NotInheritable Class ControlSizeSetter
    ''' <summary>
    ''' Sets the control's size.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal size As Size)
        control.Size = size
    End Sub
End Class
End Namespace
