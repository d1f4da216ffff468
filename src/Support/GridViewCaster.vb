Namespace Global.Support
Friend NotInheritable Class GridViewCaster
    ''' <summary>
    ''' The view as a GridView, Nothing when it is another kind of view.
    ''' </summary>
    Friend Shared Function TryCastToGridView(ByVal view As Object) As DevExpress.XtraGrid.Views.Grid.GridView
        Return TryCast(view, DevExpress.XtraGrid.Views.Grid.GridView)
    End Function
End Class
End Namespace
