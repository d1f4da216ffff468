Namespace Global.Support
Friend NotInheritable Class FormRedrawer
    ''' <summary>
    ''' Redraws the window and its controls (Refresh); a window that is already closed has nothing to
    ''' redraw.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form)
        window.Refresh()
    End Sub
End Class
End Namespace
