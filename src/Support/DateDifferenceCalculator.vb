Namespace Global.Support
Friend NotInheritable Class DateDifferenceCalculator
    ''' <summary>
    ''' The time from earlier to later.
    ''' </summary>
    Friend Shared Function Invoke(ByVal later As Date, ByVal earlier As Date) As TimeSpan
        Return later - earlier
    End Function
End Class
End Namespace
