Namespace Global.Support
Friend NotInheritable Class EquipmentHolder
    ''' <summary>
    ''' The grid's Columns.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewColumnCollection
        Return grid.Columns
    End Function

    Friend Shared Function Apply(ByVal grid As DataGridView) As DataGridViewColumnCollection
        Return Invoke(grid)
    End Function

    Friend Shared Function Run(ByVal grid As DataGridView) As DataGridViewColumnCollection
        Return Invoke(grid)
    End Function
End Class
End Namespace
