Namespace Global.Support
Friend NotInheritable Class RowCountReader
    ''' <summary>
    ''' How many rows the grid or row collection holds; any other value is taken as that number.
    ''' </summary>
    Friend Shared Function GetLimit(ByVal rows As Object) As Integer
        If TypeOf rows Is DataGridView Then Return CType(rows, DataGridView).RowCount
        If TypeOf rows Is ICollection Then Return CType(rows, ICollection).Count
        If TypeOf rows Is Control Then Return CInt(Conversion.Val(CType(rows, Control).Text))
        Return CInt(rows)
    End Function
End Class
End Namespace
