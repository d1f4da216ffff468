Namespace Global.Support
Friend NotInheritable Class DateTimeFormatGetter
    ''' <summary>
    ''' The culture's date and time formats.
    ''' </summary>
    Friend Shared Function Execute(ByVal culture As System.Globalization.CultureInfo) As System.Globalization.DateTimeFormatInfo
        Return culture.DateTimeFormat
    End Function
End Class
End Namespace
