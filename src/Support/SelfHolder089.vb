Namespace Global.Support
Friend NotInheritable Class SelfHolder089
    ''' <summary>
    ''' Lets the windows handle the messages that are waiting, so they repaint after a dialog
    ''' (Application.DoEvents).
    ''' </summary>
    Friend Shared Sub Execute()
        Application.DoEvents()
    End Sub

    Friend Shared Sub Run()
        Execute()
    End Sub

    Friend Shared Sub [Call]()
        Execute()
    End Sub
End Class
End Namespace
