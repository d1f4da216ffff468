Namespace Global.Support
Friend NotInheritable Class CellEventRowIndexReader
    ''' <summary>
    ''' The index of the row of the cell the event is about.
    ''' </summary>
    Friend Shared Function Invoke(ByVal e As DataGridViewCellEventArgs) As Integer
        Return e.RowIndex
    End Function
End Class
End Namespace
