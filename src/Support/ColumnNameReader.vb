Namespace Global.Support
Friend NotInheritable Class ColumnNameReader
    ''' <summary>
    ''' The column's Name.
    ''' </summary>
    Friend Shared Function Invoke(ByVal column As DataGridViewColumn) As String
        ' Gives the same key that ColumnNameSetter assigns and ColumnByNameGetter looks columns up
        ' by.
        Return column.Name
    End Function
End Class
End Namespace
