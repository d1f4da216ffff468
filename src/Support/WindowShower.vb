Namespace Global.Support
Friend NotInheritable Class WindowShower
    ''' <summary>
    ''' Shows the window (Show).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form)
        window.Show()
    End Sub
End Class
End Namespace
