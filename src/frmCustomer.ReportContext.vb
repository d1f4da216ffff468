Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The notice window that the customer window shows after a delete. The program's files
        ''' hold no such window yet, so it is Nothing until one is brought in and set here.
        ''' </summary>
        Friend Property Text As Form
    End Class
End Class
End Namespace
