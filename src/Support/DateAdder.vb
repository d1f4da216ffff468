Namespace Global.Support
Friend NotInheritable Class DateAdder
    ''' <summary>
    ''' The date moved by number interval units (DateAdd).
    ''' </summary>
    Friend Shared Function Invoke(ByVal interval As String, ByVal number As Double, ByVal value As Date) As Date
        Return DateAndTime.DateAdd(interval, number, value)
    End Function
End Class
End Namespace
