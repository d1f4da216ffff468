Namespace Global.Support
Friend NotInheritable Class SlotHolder129
    ''' <summary>
    ''' Sets whether the buttons show the column's Text rather than the cell value (UseColumnTextForButtonValue).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewButtonColumn, ByVal value As Boolean)
        column.UseColumnTextForButtonValue = value
    End Sub

    Friend Shared Sub Run(ByVal column As DataGridViewButtonColumn, ByVal value As Boolean)
        Invoke(column, value)
    End Sub
End Class
End Namespace
