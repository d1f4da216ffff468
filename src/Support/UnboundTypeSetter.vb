Namespace Global.Support
Friend NotInheritable Class UnboundTypeSetter
    ''' <summary>
    ''' Sets the column's unbound data type.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal unboundType As DevExpress.Data.UnboundColumnType)
        column.UnboundType = unboundType
    End Sub
End Class
End Namespace
