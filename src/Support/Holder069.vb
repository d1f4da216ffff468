Namespace Global.Support
Friend NotInheritable Class Holder069
    ''' <summary>
    ''' Shows or hides the control.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal value As Boolean)
        control.Visible = value
    End Sub

    Friend Shared Sub Apply(ByVal control As Control, ByVal value As Boolean)
        Invoke(control, value)
    End Sub
End Class
End Namespace
