Namespace Global.Support
Friend NotInheritable Class HeaderCellGetter
    ''' <summary>
    ''' The column's HeaderCell.
    ''' </summary>
    Friend Shared Function Invoke(ByVal column As DataGridViewColumn) As DataGridViewColumnHeaderCell
        ' Colours set on this cell's Style show only while the grid's EnableHeadersVisualStyles is
        ' False.
        Return column.HeaderCell
    End Function
End Class
End Namespace
