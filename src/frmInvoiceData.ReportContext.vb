Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The period dialog that the invoice data window's period report shows: the date range
        ''' window, which sets DatabaseModule.StartTime, EndTime and IsInitialized.
        ''' </summary>
        Friend ReadOnly Property PeriodDialog As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmCalendar
            End Get
        End Property
    End Class
End Class
End Namespace
