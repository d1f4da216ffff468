Namespace Global.Support
Friend NotInheritable Class ColumnSummaryItemGetter
    ''' <summary>
    ''' The column's footer summary item (SummaryItem).
    ''' </summary>
    Friend Shared Function Invoke(ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As DevExpress.XtraGrid.Columns.GridColumnSummaryItem
        Return column.SummaryItem
    End Function
End Class
End Namespace
