Namespace Global.Support
''' <summary>
''' Run forwards to Invoke, so both give the view's GridOptionsView object, through which the grid's
''' display settings are read or changed.
''' </summary>
Friend NotInheritable Class ProtectedSelfHolder123
    ''' <summary>
    ''' The view's display options.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As DevExpress.XtraGrid.Views.Grid.GridOptionsView
        Return view.OptionsView
    End Function

    Friend Shared Function Run(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As DevExpress.XtraGrid.Views.Grid.GridOptionsView
        Return Invoke(view)
    End Function
End Class
End Namespace
