Namespace Global.Support
Friend NotInheritable Class RowItemReader
    ''' <summary>
    ''' The row's value in the column at the given index.
    ''' </summary>
    Friend Shared Function Invoke(ByVal row As DataRow, ByVal index As Integer) As Object
        Return row(index)
    End Function
End Class
End Namespace
