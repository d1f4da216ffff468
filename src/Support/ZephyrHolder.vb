Namespace Global.Support
Friend NotInheritable Class ZephyrHolder
    ''' <summary>
    ''' Sets the paper height, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal value As Single)
        settings.PaperHeight = value
    End Sub

    Friend Shared Sub Apply(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal value As Single)
        Invoke(settings, value)
    End Sub

    Friend Shared Sub SetValue(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal value As Single)
        Invoke(settings, value)
    End Sub
End Class
End Namespace
