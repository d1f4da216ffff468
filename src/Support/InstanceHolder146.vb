Namespace Global.Support
Friend NotInheritable Class InstanceHolder146
    ''' <summary>
    ''' Opens the file (or runs the command) with the program the system has for it.
    ''' </summary>
    Friend Shared Function Execute(ByVal path As String) As System.Diagnostics.Process
        Return System.Diagnostics.Process.Start(path)
    End Function

    Friend Shared Function Run(ByVal path As String) As System.Diagnostics.Process
        Return Execute(path)
    End Function
End Class
End Namespace
