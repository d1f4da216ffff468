Namespace Global.Support
Friend NotInheritable Class FetchHelper
    ''' <summary>
    ''' Tells the report whether the data has ended (the fetch's EOF).
    ''' </summary>
    Friend Shared Sub SetEof(ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs, ByVal eof As Boolean)
        eArgs.EOF = eof
    End Sub
End Class
End Namespace
