Namespace Global.Support
Friend NotInheritable Class FormUpdater
    ''' <summary>
    ''' Redraws the window (Refresh), e.g. after its grid was bound to a new table.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form)
        window.Refresh()
    End Sub
End Class
End Namespace
