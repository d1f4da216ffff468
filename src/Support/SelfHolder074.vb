Namespace Global.Support
Friend NotInheritable Class SelfHolder074
    ''' <summary>
    ''' The folder the program started from (Application.StartupPath).
    ''' </summary>
    Friend Shared Function Invoke() As String
        Return Application.StartupPath
    End Function

    Friend Shared Function Execute() As String
        Return Invoke()
    End Function

    Friend Shared Function Run() As String
        Return Invoke()
    End Function
End Class
End Namespace
