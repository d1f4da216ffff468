Namespace Global.Support
Friend NotInheritable Class ModuleRegistry
    ''' <summary>
    ''' Sets the report control's height, in inches.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As DataDynamics.ActiveReports.ARControl, ByVal height As Single)
        control.Height = height
    End Sub

    Friend Shared Sub Apply(ByVal control As DataDynamics.ActiveReports.ARControl, ByVal height As Single)
        Invoke(control, height)
    End Sub
End Class
End Namespace
