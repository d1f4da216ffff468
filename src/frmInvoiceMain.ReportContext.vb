Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The invoice list window (its default instance), which the start window opens.
        ''' </summary>
        Friend ReadOnly Property frmInvoiceMain As Global.BelriRia.frmInvoiceMain
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmInvoiceMain
            End Get
        End Property
        ''' <summary>
        ''' The names the invoice list's pieces use for the invoice window (DetailForm), the main window
        ''' (HostForm), the date range window it shows before it rebuilds its grid (ConfirmDialog,
        ''' SummaryDialog) and the window DocType names (the one that ConfirmPrompt holds).
        ''' </summary>
        Friend ReadOnly Property DetailForm As Global.BelriRia.frmInvoiceDetail
            Get
                Return InvoiceDetail
            End Get
        End Property

        Friend ReadOnly Property HostForm As Global.BelriRia.frmMain
            Get
                Return MainWindow
            End Get
        End Property

        Friend ReadOnly Property ConfirmDialog As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmCalendar
            End Get
        End Property

        Friend ReadOnly Property SummaryDialog As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmCalendar
            End Get
        End Property

        Friend ReadOnly Property DocType As Form
            Get
                ' The invoice pick, whose choice (DatabaseModule.UserName) the copies list reads.
                Return Global.BelriRia.My.MyProject.Forms.frmInvoiceData
            End Get
        End Property
    End Class
End Class
End Namespace
