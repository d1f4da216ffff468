Namespace Global.Support
Friend NotInheritable Class RowMinimumHeightSetter
    ''' <summary>
    ''' Sets the row's MinimumHeight (callers pass a grid's RowTemplate).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal row As DataGridViewRow, ByVal value As Integer)
        row.MinimumHeight = value
    End Sub
End Class
End Namespace
