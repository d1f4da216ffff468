Namespace Global.Support
Friend NotInheritable Class FormRefresher
    ''' <summary>
    ''' Redraws the window (Refresh) once its grid got new rows and columns.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form)
        window.Refresh()
    End Sub
End Class
End Namespace
