Namespace Global.Support
Friend NotInheritable Class ColumnReorderFlagSetter
    ''' <summary>
    ''' Sets whether the user may reorder the grid's columns by dragging (AllowUserToOrderColumns).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.AllowUserToOrderColumns = value
    End Sub
End Class
End Namespace
