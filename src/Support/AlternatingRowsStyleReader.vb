Namespace Global.Support
''' <summary>
''' Returns the cell style that the grid applies to its alternating rows, through one call that
''' callers share.
''' </summary>
Friend NotInheritable Class AlternatingRowsStyleReader
    ''' <summary>
    ''' The grid's AlternatingRowsDefaultCellStyle.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewCellStyle
        Return grid.AlternatingRowsDefaultCellStyle
    End Function
End Class
End Namespace
