Namespace Global.Support
Friend NotInheritable Class BoundWindowRefresher
    ''' <summary>
    ''' Redraws the window (Refresh) after its grid was bound to the grouped table.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form)
        window.Refresh()
    End Sub
End Class
End Namespace
