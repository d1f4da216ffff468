Namespace Global.Support
Friend NotInheritable Class RowHeadersCellStyleGetter
    ''' <summary>
    ''' The grid's RowHeadersDefaultCellStyle.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewCellStyle
        ' This returns the grid's own style object, so properties set on it change the row headers
        ' directly.
        Return grid.RowHeadersDefaultCellStyle
    End Function
End Class
End Namespace
