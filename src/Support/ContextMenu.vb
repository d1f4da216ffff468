Namespace Global.Support
Friend NotInheritable Class ContextMenu
    ''' <summary>
    ''' Sets the page orientation.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal orientation As DataDynamics.ActiveReports.Document.PageOrientation)
        settings.Orientation = orientation
    End Sub

    Friend Shared Sub SetOrientation(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal orientation As DataDynamics.ActiveReports.Document.PageOrientation)
        Invoke(settings, orientation)
    End Sub

    Friend Shared Sub SetValue(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal orientation As DataDynamics.ActiveReports.Document.PageOrientation)
        Invoke(settings, orientation)
    End Sub
End Class
End Namespace
