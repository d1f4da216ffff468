Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The period dialog that the invoice data window's period report shows (the date range
        ''' window, frmCalendar, which sets DatabaseModule.StartTime, EndTime and IsInitialized). That
        ''' window is not in this build yet: until it is, this is the dialog that Instance holds.
        ''' </summary>
        Friend ReadOnly Property PeriodDialog As Form
            Get
                Return Instance
            End Get
        End Property
    End Class
End Class
End Namespace
