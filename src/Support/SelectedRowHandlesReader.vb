Namespace Global.Support
Friend NotInheritable Class SelectedRowHandlesReader
    ''' <summary>
    ''' The handles of the view's selected rows.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As Integer()
        Return view.GetSelectedRows()
    End Function
End Class
End Namespace
