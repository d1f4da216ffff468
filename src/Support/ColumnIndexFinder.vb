Namespace Global.Support
Friend NotInheritable Class ColumnIndexFinder
    ''' <summary>
    ''' The column's position in the collection.
    ''' </summary>
    Friend Shared Function Invoke(ByVal columns As DevExpress.XtraGrid.Columns.GridColumnCollection, ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As Integer
        Return columns.IndexOf(column)
    End Function
End Class
End Namespace
