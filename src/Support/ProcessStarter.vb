Namespace Global.Support
Friend NotInheritable Class ProcessStarter
    ''' <summary>
    ''' Opens the file (or runs the command) with the program the system has for it.
    ''' </summary>
    Friend Shared Function Execute(ByVal path As String) As System.Diagnostics.Process
        Return System.Diagnostics.Process.Start(path)
    End Function
End Class
End Namespace
