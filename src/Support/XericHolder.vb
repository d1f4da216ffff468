Namespace Global.Support
Friend NotInheritable Class XericHolder
    ''' <summary>
    ''' Redraws the window and its controls (Refresh); a window that is already closed has nothing to
    ''' redraw.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form)
        window.Refresh()
    End Sub

    Friend Shared Sub Apply(ByVal window As Form)
        Invoke(window)
    End Sub

    Friend Shared Sub Execute(ByVal window As Form)
        Invoke(window)
    End Sub

    Friend Shared Sub Refresh(ByVal window As Form)
        Invoke(window)
    End Sub
End Class
End Namespace
