Namespace Global.Support
''' <summary>
''' Apply and Run forward to Invoke, so all three give the same column.
''' </summary>
Friend NotInheritable Class Holder1032
    ''' <summary>
    ''' The column at the position.
    ''' </summary>
    Friend Shared Function Invoke(ByVal columns As DevExpress.XtraGrid.Columns.GridColumnCollection, ByVal index As Integer) As DevExpress.XtraGrid.Columns.GridColumn
        ' The index counts positions in the collection, which need not match the order shown on
        ' screen (VisibleIndex), and a hidden column still holds its position.
        Return columns(index)
    End Function

    Friend Shared Function Apply(ByVal columns As DevExpress.XtraGrid.Columns.GridColumnCollection, ByVal index As Integer) As DevExpress.XtraGrid.Columns.GridColumn
        Return Invoke(columns, index)
    End Function

    Friend Shared Function Run(ByVal columns As DevExpress.XtraGrid.Columns.GridColumnCollection, ByVal index As Integer) As DevExpress.XtraGrid.Columns.GridColumn
        Return Invoke(columns, index)
    End Function
End Class
End Namespace
