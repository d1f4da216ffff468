Namespace Global.Support
Friend NotInheritable Class PortalHolder
    ''' <summary>
    ''' The grid's main view.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DevExpress.XtraGrid.GridControl) As DevExpress.XtraGrid.Views.Base.BaseView
        Return grid.MainView
    End Function

    Friend Shared Function Run(ByVal grid As DevExpress.XtraGrid.GridControl) As DevExpress.XtraGrid.Views.Base.BaseView
        Return Invoke(grid)
    End Function
End Class
End Namespace
