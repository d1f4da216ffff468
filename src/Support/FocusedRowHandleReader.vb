Namespace Global.Support
Friend NotInheritable Class FocusedRowHandleReader
    ''' <summary>
    ''' The handle of the view's focused row.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As Integer
        Return view.FocusedRowHandle
    End Function
End Class
End Namespace
