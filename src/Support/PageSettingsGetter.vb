Namespace Global.Support
''' <summary>
''' Gives the PageSettings that PageOrientationSetter, PaperKindSetter and PageMarginsReader take; a
''' Nothing report throws NullReferenceException.
''' </summary>
Friend NotInheritable Class PageSettingsGetter
    ''' <summary>
    ''' The report's page settings.
    ''' </summary>
    Friend Shared Function Invoke(ByVal report As DataDynamics.ActiveReports.ActiveReport) As DataDynamics.ActiveReports.PageSettings
        Return report.PageSettings
    End Function
End Class
End Namespace
