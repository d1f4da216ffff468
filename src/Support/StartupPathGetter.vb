Namespace Global.Support
Friend NotInheritable Class StartupPathGetter
    ''' <summary>
    ''' The folder the program started from (Application.StartupPath).
    ''' </summary>
    Friend Shared Function Invoke() As String
        Return Application.StartupPath
    End Function
End Class
End Namespace
