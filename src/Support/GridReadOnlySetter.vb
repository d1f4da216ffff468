Namespace Global.Support
Friend NotInheritable Class GridReadOnlySetter
    ''' <summary>
    ''' Makes the grid's cells read-only or editable.
    ''' </summary>
    Friend Shared Sub Apply(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.ReadOnly = value
    End Sub
End Class
End Namespace
