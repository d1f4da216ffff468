Namespace Global.Support
Friend NotInheritable Class SlotHolder130
    ''' <summary>
    ''' Sends the keys to the active control (SendKeys.Send), e.g. to move on to the next box.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal keys As String)
        SendKeys.Send(keys)
    End Sub

    Friend Shared Sub Apply(ByVal keys As String)
        Invoke(keys)
    End Sub

    Friend Shared Sub Execute(ByVal keys As String)
        Invoke(keys)
    End Sub

    Friend Shared Sub InvokeShared(ByVal keys As String)
        Invoke(keys)
    End Sub

    Friend Shared Sub Run(ByVal keys As String)
        Invoke(keys)
    End Sub
End Class
End Namespace
