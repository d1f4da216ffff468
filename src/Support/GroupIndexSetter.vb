Namespace Global.Support
Friend NotInheritable Class GroupIndexSetter
    ''' <summary>
    ''' Groups the view by the column at the given level (GroupIndex; -1 ungroups).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal groupIndex As Integer)
        column.GroupIndex = groupIndex
    End Sub
End Class
End Namespace
