Namespace Global.Support
Friend NotInheritable Class RowsDefaultCellStyleGetter
    ''' <summary>
    ''' The grid's RowsDefaultCellStyle.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewCellStyle
        ' The style returned is the grid's live object, so colours set on it apply to all rows
        ' without assigning it back.
        Return grid.RowsDefaultCellStyle
    End Function
End Class
End Namespace
