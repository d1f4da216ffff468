Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The message windows that the cash list shows before it rebuilds its grid (ConfirmPrompt)
        ''' and after it finished a change (CompletedPrompt). Neither is part of this source: each is
        ''' Nothing until the program sets one.
        ''' </summary>
        Friend Property ConfirmPrompt As Form
        Friend Property CompletedPrompt As Form
    End Class
End Class
End Namespace
