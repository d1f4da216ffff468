Namespace Global.Support
Friend NotInheritable Class ViewerToolsReader
    ''' <summary>
    ''' The tools of a report viewer's toolbar.
    ''' </summary>
    Friend Shared Function Invoke(ByVal toolbar As DataDynamics.ActiveReports.Viewer.ViewerToolbar) As DataDynamics.ActiveReports.Viewer.ToolsCollection
        Return toolbar.Tools
    End Function
End Class
End Namespace
