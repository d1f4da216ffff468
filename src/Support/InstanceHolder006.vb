Namespace Global.Support
Friend NotInheritable Class InstanceHolder006
    ''' <summary>
    ''' Sets the grid's Font.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal font As Font)
        grid.Font = font
    End Sub

    Friend Shared Sub Apply(ByVal grid As DataGridView, ByVal font As Font)
        Invoke(grid, font)
    End Sub

    Friend Shared Sub Run(ByVal grid As DataGridView, ByVal font As Font)
        Invoke(grid, font)
    End Sub
End Class
End Namespace
