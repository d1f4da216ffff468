Namespace Global.Support
Friend NotInheritable Class PaperWidthSetter
    ''' <summary>
    ''' Sets the paper width, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal value As Single)
        settings.PaperWidth = value
    End Sub
End Class
End Namespace
