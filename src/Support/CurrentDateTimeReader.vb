Namespace Global.Support
Friend NotInheritable Class CurrentDateTimeReader
    ''' <summary>
    ''' The current local date and time.
    ''' </summary>
    Friend Shared Function Invoke() As Date
        Return DateAndTime.Now
    End Function
End Class
End Namespace
