Namespace Global.Support
''' <summary>
''' The program's windows and session state, reached from any form or report. Each window member
''' is that window's default instance (the one My.Forms gives), so a report reads the values of the
''' window that the user has open. The members of a window are declared with it, in a file named
''' ReportContext.(window).vb, when that window is in the build.
''' </summary>
Friend NotInheritable Class ReportContext
    Friend Shared ReadOnly ActiveDocument As New OpenWindows()

    Partial Friend NotInheritable Class OpenWindows
    End Class
End Class
End Namespace
