Namespace Global.Support
Friend NotInheritable Class ColumnCellStyleGetter
    ''' <summary>
    ''' The column's DefaultCellStyle, the style of its cells.
    ''' </summary>
    Friend Shared Function Invoke(ByVal column As DataGridViewColumn) As DataGridViewCellStyle
        Return column.DefaultCellStyle
    End Function
End Class
End Namespace
