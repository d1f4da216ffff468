Namespace Global.Support
Friend NotInheritable Class ButtonColumnTextUsageSetter
    ''' <summary>
    ''' Sets whether the buttons show the column's Text rather than the cell value (UseColumnTextForButtonValue).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewButtonColumn, ByVal value As Boolean)
        column.UseColumnTextForButtonValue = value
    End Sub
End Class
End Namespace
