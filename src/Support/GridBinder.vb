Namespace Global.Support
Friend NotInheritable Class GridBinder
    ''' <summary>
    ''' Binds the grid to the data source.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal source As Object)
        ' The grid shows its rows from whatever source is assigned here, and assigning Nothing
        ' leaves it unbound. Assign only after the source is filled, or refresh the view
        ' afterwards.
        grid.DataSource = source
    End Sub

    ''' <summary>
    ''' Apply, Attach and Run each forward unchanged to Invoke.
    ''' </summary>
    Friend Shared Sub Apply(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal source As Object)
        Invoke(grid, source)
    End Sub

    Friend Shared Sub Attach(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal source As Object)
        Invoke(grid, source)
    End Sub

    Friend Shared Sub Run(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal source As Object)
        Invoke(grid, source)
    End Sub
End Class
End Namespace
