Namespace Global.Support
''' <summary>
''' ViewerToolsReader takes the toolbar returned here and reaches the viewer's tools through it.
''' </summary>
Friend NotInheritable Class ViewerToolbarGetter
    ''' <summary>
    ''' The report viewer's toolbar.
    ''' </summary>
    Friend Shared Function Invoke(ByVal viewer As DataDynamics.ActiveReports.Viewer.Viewer) As DataDynamics.ActiveReports.Viewer.ViewerToolbar
        Return viewer.Toolbar
    End Function
End Class
End Namespace
