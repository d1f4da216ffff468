Namespace Global.Support
Friend NotInheritable Class MilestoneHolder
    ''' <summary>
    ''' Sets whether the column is Visible.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DataGridViewColumn, ByVal value As Boolean)
        column.Visible = value
    End Sub

    Friend Shared Sub Apply(ByVal column As DataGridViewColumn, ByVal value As Boolean)
        Invoke(column, value)
    End Sub

    Friend Shared Sub Run(ByVal column As DataGridViewColumn, ByVal value As Boolean)
        Invoke(column, value)
    End Sub
End Class
End Namespace
