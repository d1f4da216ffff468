Namespace Global.Support
Friend NotInheritable Class GridRowCountReader
    ''' <summary>
    ''' The number of rows in the collection (Count).
    ''' </summary>
    Friend Shared Function Invoke(ByVal rows As DataGridViewRowCollection) As Integer
        Return rows.Count
    End Function
End Class
End Namespace
