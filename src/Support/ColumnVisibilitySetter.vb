Namespace Global.Support
Friend NotInheritable Class ColumnVisibilitySetter
    ''' <summary>
    ''' Sets whether the column is Visible.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewColumn, ByVal value As Boolean)
        column.Visible = value
    End Sub
End Class
End Namespace
