Namespace Global.Support
Friend NotInheritable Class ApplicationExiter
    ''' <summary>
    ''' Ends the program: every window closes and the message loop stops.
    ''' </summary>
    Friend Shared Sub Run()
        Application.Exit()
    End Sub
End Class
End Namespace
