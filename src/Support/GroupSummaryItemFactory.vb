Namespace Global.Support
Friend NotInheritable Class GroupSummaryItemFactory
    ''' <summary>
    ''' A new, empty group summary item.
    ''' </summary>
    Friend Shared Function Invoke() As DevExpress.XtraGrid.GridGroupSummaryItem
        Return New DevExpress.XtraGrid.GridGroupSummaryItem()
    End Function
End Class
End Namespace
