Namespace Global.Support
Friend NotInheritable Class ColumnHeadersStyleGetter
    ''' <summary>
    ''' The grid's ColumnHeadersDefaultCellStyle, the style of its column headers.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewCellStyle
        Return grid.ColumnHeadersDefaultCellStyle
    End Function
End Class
End Namespace
