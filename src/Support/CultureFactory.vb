Namespace Global.Support
Friend NotInheritable Class CultureFactory
    ''' <summary>
    ''' The culture with the given name ("" is the invariant culture).
    ''' </summary>
    Friend Shared Function Invoke(ByVal name As String) As System.Globalization.CultureInfo
        Return New System.Globalization.CultureInfo(name)
    End Function
End Class
End Namespace
