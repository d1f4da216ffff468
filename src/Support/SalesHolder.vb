Namespace Global.Support
Friend NotInheritable Class SalesHolder
    ''' <summary>
    ''' Sets the control's size.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal size As Size)
        control.Size = size
    End Sub

    Friend Shared Sub Apply(ByVal control As Control, ByVal size As Size)
        Invoke(control, size)
    End Sub
End Class
End Namespace
