Namespace Global.Support
Friend NotInheritable Class PaperHeightSetter
    ''' <summary>
    ''' Sets the paper height, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal settings As DataDynamics.ActiveReports.PageSettings, ByVal value As Single)
        settings.PaperHeight = value
    End Sub
End Class
End Namespace
