Namespace Global.Support
Friend NotInheritable Class Holder0942
    ''' <summary>
    ''' The grid's RowTemplate, the row that new rows copy.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewRow
        Return grid.RowTemplate
    End Function

    Friend Shared Function Apply(ByVal grid As DataGridView) As DataGridViewRow
        Return Invoke(grid)
    End Function

    Friend Shared Function Run(ByVal grid As DataGridView) As DataGridViewRow
        Return Invoke(grid)
    End Function
End Class
End Namespace
