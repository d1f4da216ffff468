Namespace Global.Support
Friend NotInheritable Class GroupSummaryGetter
    ''' <summary>
    ''' The view's group summary items (GroupSummary).
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As DevExpress.XtraGrid.GridGroupSummaryItemCollection
        Return view.GroupSummary
    End Function
End Class
End Namespace
