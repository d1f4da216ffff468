Namespace Global.Support
Friend NotInheritable Class ControlVisibilitySetter
    ''' <summary>
    ''' Shows or hides the control.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal value As Boolean)
        control.Visible = value
    End Sub
End Class
End Namespace
