Namespace Global.Support
Friend NotInheritable Class CellValueReader
    ''' <summary>
    ''' The cell's Value.
    ''' </summary>
    Friend Shared Function Invoke(ByVal cell As DataGridViewCell) As Object
        ' A cell that is Nothing throws NullReferenceException here.
        Return cell.Value
    End Function

    ''' <summary>
    ''' Apply, Execute and Run forward to Invoke unchanged, so all four give the same Object; change
    ''' the read in Invoke only.
    ''' </summary>
    Friend Shared Function Apply(ByVal cell As DataGridViewCell) As Object
        Return Invoke(cell)
    End Function

    Friend Shared Function Execute(ByVal cell As DataGridViewCell) As Object
        Return Invoke(cell)
    End Function

    Friend Shared Function Run(ByVal cell As DataGridViewCell) As Object
        Return Invoke(cell)
    End Function
End Class
End Namespace
