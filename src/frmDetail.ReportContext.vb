Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The windows whose note grid the detail window edits, in the first and the second
        ''' language: neither is part of this source, so each is Nothing until the program sets one,
        ''' and the detail window reaches its grid late-bound.
        ''' </summary>
        Friend Property FirstLanguageView As Object
        Friend Property SecondLanguageView As Object
    End Class
End Class
End Namespace
