Namespace Global.Support
Friend NotInheritable Class ColumnHeadersHeightSetter
    ''' <summary>
    ''' Sets the height of the grid's column header row (ColumnHeadersHeight).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DataGridView, ByVal height As Integer)
        grid.ColumnHeadersHeight = height
    End Sub
End Class
End Namespace
