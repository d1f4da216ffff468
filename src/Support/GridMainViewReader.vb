Namespace Global.Support
Friend NotInheritable Class GridMainViewReader
    ''' <summary>
    ''' The grid's main view.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DevExpress.XtraGrid.GridControl) As DevExpress.XtraGrid.Views.Base.BaseView
        Return grid.MainView
    End Function
End Class
End Namespace
