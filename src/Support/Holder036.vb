Namespace Global.Support
Friend NotInheritable Class Holder036
    ''' <summary>
    ''' The column's position in the collection.
    ''' </summary>
    Friend Shared Function Invoke(ByVal columns As DevExpress.XtraGrid.Columns.GridColumnCollection, ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As Integer
        Return columns.IndexOf(column)
    End Function
End Class
End Namespace
