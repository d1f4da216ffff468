Namespace Global.Support
Friend NotInheritable Class ProcessArrayMeter
    ''' <summary>
    ''' The number of processes in the list.
    ''' </summary>
    Friend Shared Function GetProcessCount(ByVal processes As Process()) As Integer
        Return processes.Length
    End Function
End Class
End Namespace
