Namespace Global.Support
Friend NotInheritable Class ToolbarPlaceHolderFactory
    ''' <summary>
    ''' A new toolbar placeholder, the tool that carries a control on a report viewer's toolbar.
    ''' </summary>
    Friend Shared Function Execute() As DataDynamics.ActiveReports.Toolbar.PlaceHolder
        Return New DataDynamics.ActiveReports.Toolbar.PlaceHolder()
    End Function
End Class
End Namespace
