Namespace Global.Support
Friend NotInheritable Class RowCellValueReader
    ''' <summary>
    ''' The value in the column of the row with the given handle.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandle As Integer, ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As Object
        Return view.GetRowCellValue(rowHandle, column)
    End Function
End Class
End Namespace
