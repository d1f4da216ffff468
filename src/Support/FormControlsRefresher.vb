Namespace Global.Support
Friend NotInheritable Class FormControlsRefresher
    ''' <summary>
    ''' Redraws the window and its controls (Refresh).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form)
        window.Refresh()
    End Sub
End Class
End Namespace
