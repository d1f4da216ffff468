Namespace Global.Support
Friend NotInheritable Class VervainHolder
    ''' <summary>
    ''' The report's page settings.
    ''' </summary>
    Friend Shared Function Invoke(ByVal report As DataDynamics.ActiveReports.ActiveReport) As DataDynamics.ActiveReports.PageSettings
        Return report.PageSettings
    End Function

    Friend Shared Function GetPageSettings(ByVal report As DataDynamics.ActiveReports.ActiveReport) As DataDynamics.ActiveReports.PageSettings
        Return Invoke(report)
    End Function
End Class
End Namespace
