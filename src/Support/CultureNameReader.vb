Namespace Global.Support
Friend NotInheritable Class CultureNameReader
    ''' <summary>
    ''' The culture name, such as en-US.
    ''' </summary>
    Friend Shared Function Execute(ByVal culture As System.Globalization.CultureInfo) As String
        Return culture.Name
    End Function
End Class
End Namespace
