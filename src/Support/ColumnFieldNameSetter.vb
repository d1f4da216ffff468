Namespace Global.Support
Friend NotInheritable Class ColumnFieldNameSetter
    ''' <summary>
    ''' Sets the field the column shows.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal fieldName As String)
        column.FieldName = fieldName
    End Sub
End Class
End Namespace
