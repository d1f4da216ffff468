Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The names the received list's pieces use for the date range window shown before the list
        ''' rebuilds its grid (RebuildPrompt, SummaryPrompt, SummaryForm) and the message window
        ''' shown after a change is finished (ReceiptForm: the one CompletedPrompt holds).
        ''' </summary>
        Friend ReadOnly Property RebuildPrompt As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmCalendar
            End Get
        End Property

        Friend ReadOnly Property SummaryPrompt As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmCalendar
            End Get
        End Property

        Friend ReadOnly Property SummaryForm As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmCalendar
            End Get
        End Property

        Friend ReadOnly Property ReceiptForm As Form
            Get
                Return CompletedPrompt
            End Get
        End Property
    End Class
End Class
End Namespace
