Namespace Global.Support
Friend NotInheritable Class GridViewDirectCaster
    ''' <summary>
    ''' The view as a GridView; another kind of view throws.
    ''' </summary>
    Friend Shared Function CastToGridView(ByVal view As Object) As DevExpress.XtraGrid.Views.Grid.GridView
        Return DirectCast(view, DevExpress.XtraGrid.Views.Grid.GridView)
    End Function
End Class
End Namespace
