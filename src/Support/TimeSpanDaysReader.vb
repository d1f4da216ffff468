Namespace Global.Support
Friend NotInheritable Class TimeSpanDaysReader
    ''' <summary>
    ''' The whole days in a time span.
    ''' </summary>
    Friend Shared Function Invoke(ByVal span As TimeSpan) As Integer
        Return span.Days
    End Function
End Class
End Namespace
