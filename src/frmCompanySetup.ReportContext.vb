Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The message windows that the company setup shows before it saves (Prompt) and after it
        ''' saved (Message). Neither is part of this source: each is Nothing until the program sets
        ''' one.
        ''' </summary>
        Friend Property Prompt As Form
        Friend Property Message As Form
    End Class
End Class
End Namespace
