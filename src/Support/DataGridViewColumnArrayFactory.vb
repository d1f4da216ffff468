Namespace Global.Support
Friend NotInheritable Class DataGridViewColumnArrayFactory
    ''' <summary>
    ''' A new array of the given length, every element Nothing.
    ''' </summary>
    Friend Shared Function NewDataGridViewColumnArray(ByVal length As Integer) As DataGridViewColumn()
        Return New DataGridViewColumn(length - 1) {}
    End Function
End Class
End Namespace
