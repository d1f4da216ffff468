Namespace Global.Support
Friend NotInheritable Class PlaceHolderControlGetter
    ''' <summary>
    ''' The control that the toolbar placeholder carries.
    ''' </summary>
    Friend Shared Function Invoke(ByVal holder As DataDynamics.ActiveReports.Toolbar.PlaceHolder) As Control
        Return holder.Control
    End Function
End Class
End Namespace
