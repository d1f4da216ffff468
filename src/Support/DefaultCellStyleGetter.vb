Namespace Global.Support
''' <summary>
''' Gives the grid's own style object, so changes to it reach cells that set no style themselves.
''' </summary>
Friend NotInheritable Class DefaultCellStyleGetter
    ''' <summary>
    ''' The grid's DefaultCellStyle.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewCellStyle
        Return grid.DefaultCellStyle
    End Function
End Class
End Namespace
