Namespace Global.Support
Friend NotInheritable Class PanelLayoutRefresher
    ''' <summary>
    ''' Redraws the window after its panels have moved.
    ''' </summary>
    Friend Shared Sub Execute(ByVal window As Form, ByVal e As EventArgs)
        window.Refresh()
    End Sub
End Class
End Namespace
