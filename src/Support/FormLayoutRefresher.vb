Namespace Global.Support
Friend NotInheritable Class FormLayoutRefresher
    ''' <summary>
    ''' Lays out the window's controls again (PerformLayout) after its grid got new columns.
    ''' </summary>
    Friend Shared Sub Attach(ByVal window As Form)
        window.PerformLayout()
    End Sub
End Class
End Namespace
