Namespace Global.Support
Friend NotInheritable Class ChildControlAdder
    ''' <summary>
    ''' Adds the control to the collection of child controls.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal controls As Control.ControlCollection, ByVal control As Control)
        controls.Add(control)
    End Sub
End Class
End Namespace
