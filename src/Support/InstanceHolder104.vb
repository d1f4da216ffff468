Namespace Global.Support
''' <summary>
''' Apply, Execute and Run forward to Invoke, so all four return the same cell.
''' </summary>
Friend NotInheritable Class InstanceHolder104
    ''' <summary>
    ''' The cell at the given index.
    ''' </summary>
    Friend Shared Function Invoke(ByVal cells As DataGridViewCellCollection, ByVal index As Integer) As DataGridViewCell
        ' The index is the cell's zero-based position in the row, which matches its column's
        ' Index, and an index at or beyond the cell count throws ArgumentOutOfRangeException.
        Return cells(index)
    End Function

    Friend Shared Function Apply(ByVal cells As DataGridViewCellCollection, ByVal index As Integer) As DataGridViewCell
        Return Invoke(cells, index)
    End Function

    Friend Shared Function Execute(ByVal cells As DataGridViewCellCollection, ByVal index As Integer) As DataGridViewCell
        Return Invoke(cells, index)
    End Function

    Friend Shared Function Run(ByVal cells As DataGridViewCellCollection, ByVal index As Integer) As DataGridViewCell
        Return Invoke(cells, index)
    End Function
End Class
End Namespace
