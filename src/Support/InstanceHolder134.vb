Namespace Global.Support
''' <summary>
''' Apply, Execute and Run forward to Invoke, so all four return the same cells.
''' </summary>
Friend NotInheritable Class InstanceHolder134
    ''' <summary>
    ''' The row's Cells.
    ''' </summary>
    Friend Shared Function Invoke(ByVal row As DataGridViewRow) As DataGridViewCellCollection
        ' Cells holds one cell per grid column in column Index order, so a cell index from this
        ' row matches that column's Index.
        Return row.Cells
    End Function

    Friend Shared Function Apply(ByVal row As DataGridViewRow) As DataGridViewCellCollection
        Return Invoke(row)
    End Function

    Friend Shared Function Execute(ByVal row As DataGridViewRow) As DataGridViewCellCollection
        Return Invoke(row)
    End Function

    Friend Shared Function Run(ByVal row As DataGridViewRow) As DataGridViewCellCollection
        Return Invoke(row)
    End Function
End Class
End Namespace
