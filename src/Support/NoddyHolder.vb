Namespace Global.Support
''' <summary>
''' Each lookup here reads the collection's indexer. Apply, Execute and Run all pass their arguments
''' unchanged to Invoke, so the four methods always return the same row, and a change to Invoke
''' changes them all.
''' </summary>
Friend NotInheritable Class NoddyHolder
    ''' <summary>
    ''' The row at the given index.
    ''' </summary>
    Friend Shared Function Invoke(ByVal rows As DataGridViewRowCollection, ByVal index As Integer) As DataGridViewRow
        ' An index below zero or not below the row count makes the indexer throw
        ' ArgumentOutOfRangeException; nothing here checks it first.
        Return rows(index)
    End Function

    Friend Shared Function Apply(ByVal rows As DataGridViewRowCollection, ByVal index As Integer) As DataGridViewRow
        Return Invoke(rows, index)
    End Function

    Friend Shared Function Execute(ByVal rows As DataGridViewRowCollection, ByVal index As Integer) As DataGridViewRow
        Return Invoke(rows, index)
    End Function

    Friend Shared Function Run(ByVal rows As DataGridViewRowCollection, ByVal index As Integer) As DataGridViewRow
        Return Invoke(rows, index)
    End Function
End Class
End Namespace
