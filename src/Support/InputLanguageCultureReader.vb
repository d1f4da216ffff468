Namespace Global.Support
Friend NotInheritable Class InputLanguageCultureReader
    ''' <summary>
    ''' The culture of an input language.
    ''' </summary>
    Friend Shared Function Execute(ByVal language As InputLanguage) As System.Globalization.CultureInfo
        Return language.Culture
    End Function
End Class
End Namespace
