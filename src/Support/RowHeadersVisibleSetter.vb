Namespace Global.Support
Friend NotInheritable Class RowHeadersVisibleSetter
    ''' <summary>
    ''' Sets whether the grid shows its row headers (RowHeadersVisible).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal value As Boolean)
        grid.RowHeadersVisible = value
    End Sub
End Class
End Namespace
