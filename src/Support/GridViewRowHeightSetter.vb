Namespace Global.Support
Friend NotInheritable Class GridViewRowHeightSetter
    ''' <summary>
    ''' Sets the height of the view's rows.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal height As Integer)
        view.RowHeight = height
    End Sub
End Class
End Namespace
