Namespace Global.Support
Friend NotInheritable Class GridViewBeginUpdater
    ''' <summary>
    ''' Stops the view from redrawing until EndUpdate (BeginUpdate).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        view.BeginUpdate()
    End Sub
End Class
End Namespace
