Namespace Global.Support
Friend NotInheritable Class GridHolder
    ''' <summary>
    ''' The page settings' margins.
    ''' </summary>
    Friend Shared Function Invoke(ByVal settings As DataDynamics.ActiveReports.PageSettings) As DataDynamics.ActiveReports.Margins
        Return settings.Margins
    End Function

    Friend Shared Function GetMargins(ByVal settings As DataDynamics.ActiveReports.PageSettings) As DataDynamics.ActiveReports.Margins
        Return Invoke(settings)
    End Function
End Class
End Namespace
