Namespace Global.Support
Friend NotInheritable Class TextResetter
    ''' <summary>
    ''' Resets the control's text.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control)
        control.ResetText()
    End Sub
End Class
End Namespace
