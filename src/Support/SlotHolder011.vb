Namespace Global.Support
Friend NotInheritable Class SlotHolder011
    ''' <summary>
    ''' The grid's RowsDefaultCellStyle.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewCellStyle
        Return grid.RowsDefaultCellStyle
    End Function

    Friend Shared Function Run(ByVal grid As DataGridView) As DataGridViewCellStyle
        Return Invoke(grid)
    End Function
End Class
End Namespace
