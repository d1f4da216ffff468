Namespace Global.Support
Friend NotInheritable Class KestrelHolder
    ''' <summary>
    ''' How many rows the grid or row collection holds; any other value is taken as that number.
    ''' </summary>
    Friend Shared Function GetLimit(ByVal rows As Object) As Integer
        If TypeOf rows Is DataGridView Then Return CType(rows, DataGridView).RowCount
        If TypeOf rows Is ICollection Then Return CType(rows, ICollection).Count
        If TypeOf rows Is Control Then Return CInt(Conversion.Val(CType(rows, Control).Text))
        Return CInt(rows)
    End Function

    Friend Shared Function Invoke(ByVal rows As Object) As Integer
        Return GetLimit(rows)
    End Function
End Class
End Namespace
