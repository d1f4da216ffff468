Namespace Global.Support
Friend NotInheritable Class GroupSummaryItemAdder
    ''' <summary>
    ''' Adds the item to the group summary items and gives its index.
    ''' </summary>
    Friend Shared Function Invoke(ByVal items As DevExpress.XtraGrid.GridGroupSummaryItemCollection, ByVal item As DevExpress.XtraGrid.GridGroupSummaryItem) As Integer
        Return items.Add(item)
    End Function
End Class
End Namespace
