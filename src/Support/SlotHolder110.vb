Namespace Global.Support
Friend NotInheritable Class SlotHolder110
    ''' <summary>
    ''' Sets the row's MinimumHeight (callers pass a grid's RowTemplate).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal row As DataGridViewRow, ByVal value As Integer)
        row.MinimumHeight = value
    End Sub

    Friend Shared Sub Apply(ByVal row As DataGridViewRow, ByVal value As Integer)
        Invoke(row, value)
    End Sub

    Friend Shared Sub Run(ByVal row As DataGridViewRow, ByVal value As Integer)
        Invoke(row, value)
    End Sub
End Class
End Namespace
