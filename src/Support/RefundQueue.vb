Namespace Global.Support
Friend NotInheritable Class RefundQueue
    ''' <summary>
    ''' The column's HeaderCell.
    ''' </summary>
    Friend Shared Function Invoke(ByVal column As DataGridViewColumn) As DataGridViewColumnHeaderCell
        Return column.HeaderCell
    End Function

    Friend Shared Function Run(ByVal column As DataGridViewColumn) As DataGridViewColumnHeaderCell
        Return Invoke(column)
    End Function
End Class
End Namespace
