Namespace Global.Support
Friend NotInheritable Class SlotHolder122
    ''' <summary>
    ''' The row's value in the column at the given index.
    ''' </summary>
    Friend Shared Function Invoke(ByVal row As DataRow, ByVal index As Integer) As Object
        Return row(index)
    End Function

    Friend Shared Function Execute(ByVal row As DataRow, ByVal index As Integer) As Object
        Return Invoke(row, index)
    End Function
End Class
End Namespace
