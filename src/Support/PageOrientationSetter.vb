Namespace Global.Support
''' <summary>
''' Writes Orientation straight onto the settings object it is given, such as the one
''' PageSettingsGetter takes from a report.
''' </summary>
Friend NotInheritable Class PageOrientationSetter
    ''' <summary>
    ''' Sets the page orientation.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal orientation As DataDynamics.ActiveReports.Document.PageOrientation)
        settings.Orientation = orientation
    End Sub
End Class
End Namespace
