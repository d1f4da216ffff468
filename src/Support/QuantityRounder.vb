Namespace Global.Support
Friend NotInheritable Class QuantityRounder
    ''' <summary>
    ''' The view's group summary items (GroupSummary).
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As DevExpress.XtraGrid.GridGroupSummaryItemCollection
        Return view.GroupSummary
    End Function

    Friend Shared Function Run(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As DevExpress.XtraGrid.GridGroupSummaryItemCollection
        Return Invoke(view)
    End Function
End Class
End Namespace
