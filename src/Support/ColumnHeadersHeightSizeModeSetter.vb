Namespace Global.Support
Friend NotInheritable Class ColumnHeadersHeightSizeModeSetter
    ''' <summary>
    ''' Sets how the grid sizes its column header row (ColumnHeadersHeightSizeMode).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal mode As DataGridViewColumnHeadersHeightSizeMode)
        grid.ColumnHeadersHeightSizeMode = mode
    End Sub
End Class
End Namespace
