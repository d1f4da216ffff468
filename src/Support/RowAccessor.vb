Namespace Global.Support
''' <summary>
''' Execute and Run forward to Invoke unchanged, so all three index the same way.
''' </summary>
Friend NotInheritable Class RowAccessor
    ''' <summary>
    ''' The row at the position.
    ''' </summary>
    Friend Shared Function Invoke(ByVal rows As DataRowCollection, ByVal index As Integer) As DataRow
        ' Positions start at 0. An index outside 0 to Count minus 1 throws
        ' IndexOutOfRangeException.
        Return rows(index)
    End Function

    Friend Shared Function Execute(ByVal rows As DataRowCollection, ByVal index As Integer) As DataRow
        Return Invoke(rows, index)
    End Function

    Friend Shared Function Run(ByVal rows As DataRowCollection, ByVal index As Integer) As DataRow
        Return Invoke(rows, index)
    End Function
End Class
End Namespace
