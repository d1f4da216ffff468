Namespace Global.Support
Friend NotInheritable Class SharedHolder129
    ''' <summary>
    ''' A new grid column.
    ''' </summary>
    Friend Shared Function Invoke() As DevExpress.XtraGrid.Columns.GridColumn
        Return New DevExpress.XtraGrid.Columns.GridColumn()
    End Function

    Friend Shared Function Create() As DevExpress.XtraGrid.Columns.GridColumn
        Return Invoke()
    End Function

    Friend Shared Function Execute() As DevExpress.XtraGrid.Columns.GridColumn
        Return Invoke()
    End Function

    Friend Shared Function InvokeStatic() As DevExpress.XtraGrid.Columns.GridColumn
        Return Invoke()
    End Function

    Friend Shared Function Run() As DevExpress.XtraGrid.Columns.GridColumn
        Return Invoke()
    End Function
End Class
End Namespace
