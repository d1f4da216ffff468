Namespace Global.Support
Friend NotInheritable Class ShiftReports
    ''' <summary>
    ''' The grid's ColumnHeadersDefaultCellStyle, the style of its column headers.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewCellStyle
        Return grid.ColumnHeadersDefaultCellStyle
    End Function

    Friend Shared Function Apply(ByVal grid As DataGridView) As DataGridViewCellStyle
        Return Invoke(grid)
    End Function

    Friend Shared Function Run(ByVal grid As DataGridView) As DataGridViewCellStyle
        Return Invoke(grid)
    End Function
End Class
End Namespace
