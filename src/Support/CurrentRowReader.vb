Namespace Global.Support
Friend NotInheritable Class CurrentRowReader
    ''' <summary>
    ''' The grid's CurrentRow, Nothing when no cell is current.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewRow
        Return grid.CurrentRow
    End Function
End Class
End Namespace
