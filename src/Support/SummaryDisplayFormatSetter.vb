Namespace Global.Support
Friend NotInheritable Class SummaryDisplayFormatSetter
    ''' <summary>
    ''' Sets the summary item's display format (DisplayFormat).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal item As DevExpress.XtraGrid.GridSummaryItem, ByVal format As String)
        item.DisplayFormat = format
    End Sub
End Class
End Namespace
