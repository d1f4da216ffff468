Namespace Global.Support
Friend NotInheritable Class InstalledInputLanguagesReader
    ''' <summary>
    ''' The input languages installed on this machine.
    ''' </summary>
    Friend Shared Function Invoke() As InputLanguageCollection
        Return InputLanguage.InstalledInputLanguages
    End Function
End Class
End Namespace
