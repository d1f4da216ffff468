Namespace Global.Support
Friend NotInheritable Class ToolIdSetter
    ''' <summary>
    ''' Sets the toolbar tool's id.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal tool As DataDynamics.ActiveReports.Toolbar.Tool, ByVal id As Integer)
        tool.Id = id
    End Sub
End Class
End Namespace
