Namespace Global.Support
Friend NotInheritable Class PendingEventsProcessor
    ''' <summary>
    ''' Lets the windows handle the messages that are waiting, so they repaint after a dialog
    ''' (Application.DoEvents).
    ''' </summary>
    Friend Shared Sub Execute()
        Application.DoEvents()
    End Sub
End Class
End Namespace
