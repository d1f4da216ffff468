Namespace Global.Support
Friend NotInheritable Class ColumnSortOrderSetter
    ''' <summary>
    ''' Sets the column's sort order.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal order As DevExpress.Data.ColumnSortOrder)
        column.SortOrder = order
    End Sub
End Class
End Namespace
