Namespace Global.Support
Friend NotInheritable Class SlotHolder052
    ''' <summary>
    ''' Shows or hides the control (Visible).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal visible As Boolean)
        control.Visible = visible
    End Sub
End Class
End Namespace
