Namespace Global.Support
Friend NotInheritable Class ReportRunner
    ''' <summary>
    ''' Runs the report, laying out its pages into its Document.
    ''' </summary>
    Friend Shared Sub Run(ByVal report As DataDynamics.ActiveReports.ActiveReport)
        report.Run()
    End Sub
End Class
End Namespace
