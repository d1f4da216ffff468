Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The message window under the name the stock list shows it by after a delete.
        ''' </summary>
        Friend ReadOnly Property CompletedMessage As Form
            Get
                Return CompletedPrompt
            End Get
        End Property
    End Class
End Class
End Namespace
