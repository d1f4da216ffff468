Namespace Global.Support
Friend NotInheritable Class ScheduleHolder
    ''' <summary>
    ''' Sets the summary item's display format (DisplayFormat).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal item As DevExpress.XtraGrid.GridSummaryItem, ByVal format As String)
        item.DisplayFormat = format
    End Sub

    Friend Shared Sub Run(ByVal item As DevExpress.XtraGrid.GridSummaryItem, ByVal format As String)
        Invoke(item, format)
    End Sub
End Class
End Namespace
