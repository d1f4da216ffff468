Namespace Global.Support
Friend NotInheritable Class FieldColumnAdder
    ''' <summary>
    ''' Adds a column for the field name and gives it back.
    ''' </summary>
    Friend Shared Function Invoke(ByVal columns As DevExpress.XtraGrid.Columns.GridColumnCollection, ByVal fieldName As String) As DevExpress.XtraGrid.Columns.GridColumn
        Return columns.AddField(fieldName)
    End Function
End Class
End Namespace
