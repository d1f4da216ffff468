Namespace Global.Support
Friend NotInheritable Class RoundingHolder
    ''' <summary>
    ''' The number of rows in the collection (Count).
    ''' </summary>
    Friend Shared Function Invoke(ByVal rows As DataGridViewRowCollection) As Integer
        Return rows.Count
    End Function

    Friend Shared Function Run(ByVal rows As DataGridViewRowCollection) As Integer
        Return Invoke(rows)
    End Function
End Class
End Namespace
