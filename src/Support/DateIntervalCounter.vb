Namespace Global.Support
Friend NotInheritable Class DateIntervalCounter
    ''' <summary>
    ''' The number of interval units from date1 to date2 (DateDiff).
    ''' </summary>
    Friend Shared Function Invoke(ByVal interval As String, ByVal date1 As Date, ByVal date2 As Date, ByVal dayOfWeek As FirstDayOfWeek, ByVal weekOfYear As FirstWeekOfYear) As Long
        Return DateAndTime.DateDiff(interval, date1, date2, dayOfWeek, weekOfYear)
    End Function
End Class
End Namespace
