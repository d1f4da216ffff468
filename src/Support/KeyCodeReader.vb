Namespace Global.Support
Friend NotInheritable Class KeyCodeReader
    ''' <summary>
    ''' The KeyCode of the key the event is about.
    ''' </summary>
    Friend Shared Function Invoke(ByVal e As KeyEventArgs) As Keys
        Return e.KeyCode
    End Function
End Class
End Namespace
