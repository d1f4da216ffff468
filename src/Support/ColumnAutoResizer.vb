Namespace Global.Support
Friend NotInheritable Class ColumnAutoResizer
    ''' <summary>
    ''' Sizes every column of the grid to its content once (AutoResizeColumns).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView)
        grid.AutoResizeColumns()
    End Sub
End Class
End Namespace
