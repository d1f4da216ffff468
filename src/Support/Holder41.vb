Namespace Global.Support
''' <summary>
''' Apply, Execute and Run forward to Invoke, so all four return the same collection.
''' </summary>
Friend NotInheritable Class Holder41
    ''' <summary>
    ''' The grid's Rows.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewRowCollection
        ' The grid's own collection is returned, so rows added or removed through it change the
        ' grid at once.
        Return grid.Rows
    End Function

    Friend Shared Function Apply(ByVal grid As DataGridView) As DataGridViewRowCollection
        Return Invoke(grid)
    End Function

    Friend Shared Function Execute(ByVal grid As DataGridView) As DataGridViewRowCollection
        Return Invoke(grid)
    End Function

    Friend Shared Function Run(ByVal grid As DataGridView) As DataGridViewRowCollection
        Return Invoke(grid)
    End Function
End Class
End Namespace
