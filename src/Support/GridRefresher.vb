Namespace Global.Support
Friend NotInheritable Class GridRefresher
    ''' <summary>
    ''' Reloads the view's rows from its data source (RefreshData).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        view.RefreshData()
    End Sub

    Friend Shared Sub Run(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        Invoke(view)
    End Sub
End Class
End Namespace
