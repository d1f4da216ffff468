Namespace Global.Support
Friend NotInheritable Class ShipmentHolder
    ''' <summary>
    ''' The grid's RowHeadersDefaultCellStyle.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewCellStyle
        Return grid.RowHeadersDefaultCellStyle
    End Function

    Friend Shared Function Apply(ByVal grid As DataGridView) As DataGridViewCellStyle
        Return Invoke(grid)
    End Function

    Friend Shared Function Run(ByVal grid As DataGridView) As DataGridViewCellStyle
        Return Invoke(grid)
    End Function
End Class
End Namespace
