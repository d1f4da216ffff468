Namespace Global.Support
''' <summary>
''' Gives the table's live column collection, so columns added through it belong to that table.
''' </summary>
Friend NotInheritable Class DataTableColumnsGetter
    ''' <summary>
    ''' The table's columns.
    ''' </summary>
    Friend Shared Function Invoke(ByVal table As DataTable) As DataColumnCollection
        Return table.Columns
    End Function
End Class
End Namespace
