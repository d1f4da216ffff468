Namespace Global.Support
Friend NotInheritable Class ExTabItem
    ''' <summary>
    ''' Closes the window's tab in the main window. The main window shows its windows as MDI
    ''' children, one each, so the tab is the window itself: it is closed unless it is gone already.
    ''' </summary>
    Friend Shared Sub Close(ByVal window As Form)
        If Not window.IsDisposed Then window.Close()
    End Sub
End Class
End Namespace
