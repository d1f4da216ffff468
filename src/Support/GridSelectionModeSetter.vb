Namespace Global.Support
Friend NotInheritable Class GridSelectionModeSetter
    ''' <summary>
    ''' Sets how clicks select the grid's cells (SelectionMode).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal mode As DataGridViewSelectionMode)
        grid.SelectionMode = mode
    End Sub
End Class
End Namespace
