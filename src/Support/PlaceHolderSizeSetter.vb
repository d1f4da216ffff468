Namespace Global.Support
Friend NotInheritable Class PlaceHolderSizeSetter
    ''' <summary>
    ''' Sets the toolbar placeholder's size.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal holder As DataDynamics.ActiveReports.Toolbar.PlaceHolder, ByVal size As Size)
        holder.Size = size
    End Sub
End Class
End Namespace
