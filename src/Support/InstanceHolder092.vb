Namespace Global.Support
''' <summary>
''' Returns the view's own appearance set, so colours and fonts changed through it apply to that
''' view.
''' </summary>
Friend NotInheritable Class InstanceHolder092
    ''' <summary>
    ''' The view's appearances.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As DevExpress.XtraGrid.Views.Grid.GridViewAppearances
        Return view.Appearance
    End Function
End Class
End Namespace
