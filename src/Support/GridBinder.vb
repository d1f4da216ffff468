Namespace Global.Support
Friend NotInheritable Class GridBinder
    ''' <summary>
    ''' Binds the grid to the data: the grid shows the rows of the table it is given.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal data As Object)
        grid.DataSource = data
    End Sub

    Friend Shared Sub Apply(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal data As Object)
        Invoke(grid, data)
    End Sub

    Friend Shared Sub Attach(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal data As Object)
        Invoke(grid, data)
    End Sub

    Friend Shared Sub Run(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal data As Object)
        Invoke(grid, data)
    End Sub
End Class
End Namespace
