Namespace Global.Support
Friend NotInheritable Class AgingHolder
    ''' <summary>
    ''' Sets the row's Height (callers pass a grid's RowTemplate).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal row As DataGridViewRow, ByVal value As Integer)
        row.Height = value
    End Sub

    Friend Shared Sub Apply(ByVal row As DataGridViewRow, ByVal value As Integer)
        Invoke(row, value)
    End Sub

    Friend Shared Sub Run(ByVal row As DataGridViewRow, ByVal value As Integer)
        Invoke(row, value)
    End Sub
End Class
End Namespace
