Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The date range window under the names the stock list shows it by before it rebuilds its
        ''' grid (OptionsDialog, and ClosingMessage, after which it reads the range's flag too).
        ''' </summary>
        Friend ReadOnly Property OptionsDialog As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmCalendar
            End Get
        End Property

        Friend ReadOnly Property ClosingMessage As Form
            Get
                Return OptionsDialog
            End Get
        End Property
    End Class
End Class
End Namespace
