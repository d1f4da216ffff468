Namespace Global.Support
Friend NotInheritable Class ControlCollectionGetter
    ''' <summary>
    ''' The control's child controls.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As Control.ControlCollection
        Return control.Controls
    End Function
End Class
End Namespace
