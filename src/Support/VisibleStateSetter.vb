Namespace Global.Support
Friend NotInheritable Class VisibleStateSetter
    ''' <summary>
    ''' Sets whether the control is Visible.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal value As Boolean)
        control.Visible = value
    End Sub
End Class
End Namespace
