Namespace Global.Support
Friend NotInheritable Class CellAppearanceGetter
    ''' <summary>
    ''' The appearance of the column's cells.
    ''' </summary>
    Friend Shared Function Invoke(ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As DevExpress.Utils.AppearanceObject
        Return column.AppearanceCell
    End Function
End Class
End Namespace
