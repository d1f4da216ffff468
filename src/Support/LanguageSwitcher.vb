Namespace Global.Support
Friend NotInheritable Class LanguageSwitcher
    ''' <summary>
    ''' Makes the language the current input language.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal language As InputLanguage)
        InputLanguage.CurrentInputLanguage = language
    End Sub
End Class
End Namespace
