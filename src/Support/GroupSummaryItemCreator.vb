Namespace Global.Support
Friend NotInheritable Class GroupSummaryItemCreator
    ''' <summary>
    ''' Adds a group summary item of the given kind over the field and gives it back.
    ''' </summary>
    Friend Shared Function Invoke(ByVal items As DevExpress.XtraGrid.GridGroupSummaryItemCollection, ByVal summaryType As DevExpress.Data.SummaryItemType, ByVal fieldName As String) As DevExpress.XtraGrid.GridGroupSummaryItem
        Return items.Add(summaryType, fieldName)
    End Function
End Class
End Namespace
