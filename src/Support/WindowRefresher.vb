Namespace Global.Support
Friend NotInheritable Class WindowRefresher
    ''' <summary>
    ''' Redraws the window once its list has been rebuilt.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal form As Form)
        form.Refresh()
    End Sub
End Class
End Namespace
