Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The windows the stock window shows: its options, its completed message and its closing
        ''' message. The dialog windows are pointed at them.
        ''' </summary>
        Friend Property OptionsDialog As Form
        Friend Property CompletedMessage As Form
        Friend Property ClosingMessage As Form
    End Class
End Class
End Namespace
