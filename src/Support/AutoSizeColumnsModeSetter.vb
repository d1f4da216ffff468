Namespace Global.Support
Friend NotInheritable Class AutoSizeColumnsModeSetter
    ''' <summary>
    ''' Sets how the grid sizes its columns (AutoSizeColumnsMode).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal mode As DataGridViewAutoSizeColumnsMode)
        grid.AutoSizeColumnsMode = mode
    End Sub
End Class
End Namespace
