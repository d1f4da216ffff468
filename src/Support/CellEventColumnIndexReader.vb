Namespace Global.Support
Friend NotInheritable Class CellEventColumnIndexReader
    ''' <summary>
    ''' The index of the column of the cell the event is about.
    ''' </summary>
    Friend Shared Function Invoke(ByVal e As DataGridViewCellEventArgs) As Integer
        Return e.ColumnIndex
    End Function
End Class
End Namespace
