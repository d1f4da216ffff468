Namespace Global.Support
Friend NotInheritable Class ColumnRangeAdder
    ''' <summary>
    ''' Adds the columns to the collection in array order (AddRange); every element must be set.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal columns As DataGridViewColumnCollection, ByVal newColumns As DataGridViewColumn())
        columns.AddRange(newColumns)
    End Sub

    Friend Shared Sub Run(ByVal columns As DataGridViewColumnCollection, ByVal newColumns As DataGridViewColumn())
        Invoke(columns, newColumns)
    End Sub
End Class
End Namespace
