Namespace Global.Support
Friend NotInheritable Class SummaryTypeSetter
    ''' <summary>
    ''' Sets how the summary item totals its field (SummaryType).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal item As DevExpress.XtraGrid.GridSummaryItem, ByVal summaryType As DevExpress.Data.SummaryItemType)
        item.SummaryType = summaryType
    End Sub

    Friend Shared Sub Run(ByVal item As DevExpress.XtraGrid.GridSummaryItem, ByVal summaryType As DevExpress.Data.SummaryItemType)
        Invoke(item, summaryType)
    End Sub
End Class
End Namespace
