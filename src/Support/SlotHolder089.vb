Namespace Global.Support
Friend NotInheritable Class SlotHolder089
    ''' <summary>
    ''' Sizes every column of the grid to its content once (AutoResizeColumns).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView)
        grid.AutoResizeColumns()
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView)
        Invoke(grid)
    End Sub
End Class
End Namespace
