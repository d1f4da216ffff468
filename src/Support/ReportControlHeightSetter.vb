Namespace Global.Support
Friend NotInheritable Class ReportControlHeightSetter
    ''' <summary>
    ''' Sets the report control's height, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As DataDynamics.ActiveReports.ARControl, ByVal height As Single)
        control.Height = height
    End Sub
End Class
End Namespace
