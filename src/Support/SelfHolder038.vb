Namespace Global.Support
Friend NotInheritable Class SelfHolder038
    ''' <summary>
    ''' Redraws the window after its panels have moved.
    ''' </summary>
    Friend Shared Sub Execute(ByVal window As Form, ByVal e As EventArgs)
        window.Refresh()
    End Sub
End Class
End Namespace
