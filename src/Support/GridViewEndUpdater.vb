Namespace Global.Support
Friend NotInheritable Class GridViewEndUpdater
    ''' <summary>
    ''' Lets the view redraw again after BeginUpdate (EndUpdate).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        view.EndUpdate()
    End Sub
End Class
End Namespace
