Namespace Global.Support
Friend NotInheritable Class ToolbarToolInserter
    ''' <summary>
    ''' Inserts the tool into the toolbar's tools at the index.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal tools As DataDynamics.ActiveReports.Viewer.ToolsCollection, ByVal index As Integer, ByVal tool As DataDynamics.ActiveReports.Toolbar.Tool)
        tools.Insert(index, tool)
    End Sub
End Class
End Namespace
