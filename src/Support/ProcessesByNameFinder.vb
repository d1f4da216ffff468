Namespace Global.Support
Friend NotInheritable Class ProcessesByNameFinder
    ''' <summary>
    ''' The running processes with the given name.
    ''' </summary>
    Friend Shared Function Invoke(ByVal name As String) As Process()
        Return Process.GetProcessesByName(name)
    End Function
End Class
End Namespace
