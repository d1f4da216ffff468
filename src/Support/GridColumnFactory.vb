Namespace Global.Support
Friend NotInheritable Class GridColumnFactory
    ''' <summary>
    ''' A new grid column.
    ''' </summary>
    Friend Shared Function Invoke() As DevExpress.XtraGrid.Columns.GridColumn
        Return New DevExpress.XtraGrid.Columns.GridColumn()
    End Function
End Class
End Namespace
