Namespace Global.Support
Friend NotInheritable Class Holder003
    ''' <summary>
    ''' The column's footer summary item (SummaryItem).
    ''' </summary>
    Friend Shared Function Invoke(ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As DevExpress.XtraGrid.Columns.GridColumnSummaryItem
        Return column.SummaryItem
    End Function

    Friend Shared Function Run(ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As DevExpress.XtraGrid.Columns.GridColumnSummaryItem
        Return Invoke(column)
    End Function
End Class
End Namespace
