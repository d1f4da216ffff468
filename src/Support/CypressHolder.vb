Namespace Global.Support
''' <summary>
''' Looks up a grid column by its bound field name; Apply and Run pass both arguments to Invoke
''' unchanged, so all three methods give the same column.
''' </summary>
Friend NotInheritable Class CypressHolder
    ''' <summary>
    ''' The column bound to the field name, Nothing when there is none.
    ''' </summary>
    Friend Shared Function Invoke(ByVal columns As DevExpress.XtraGrid.Columns.GridColumnCollection, ByVal fieldName As String) As DevExpress.XtraGrid.Columns.GridColumn
        ' The lookup goes through ColumnByFieldName on the collection passed in, so only columns
        ' of that one view are searched.
        Return columns.ColumnByFieldName(fieldName)
    End Function

    Friend Shared Function Apply(ByVal columns As DevExpress.XtraGrid.Columns.GridColumnCollection, ByVal fieldName As String) As DevExpress.XtraGrid.Columns.GridColumn
        Return Invoke(columns, fieldName)
    End Function

    Friend Shared Function Run(ByVal columns As DevExpress.XtraGrid.Columns.GridColumnCollection, ByVal fieldName As String) As DevExpress.XtraGrid.Columns.GridColumn
        Return Invoke(columns, fieldName)
    End Function
End Class
End Namespace
