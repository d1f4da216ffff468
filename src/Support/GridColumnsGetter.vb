Namespace Global.Support
Friend NotInheritable Class GridColumnsGetter
    ''' <summary>
    ''' The grid's Columns.
    ''' </summary>
    Friend Shared Function Invoke(ByVal grid As DataGridView) As DataGridViewColumnCollection
        ' The collection is the grid's own, so adding or clearing columns through it changes the
        ' grid directly.
        Return grid.Columns
    End Function
End Class
End Namespace
