Namespace Global.Support
Friend NotInheritable Class RowHeightSetter
    ''' <summary>
    ''' Sets the row's Height (callers pass a grid's RowTemplate).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal row As DataGridViewRow, ByVal value As Integer)
        row.Height = value
    End Sub
End Class
End Namespace
