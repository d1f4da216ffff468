Namespace Global.Support
Friend NotInheritable Class Holder120
    ''' <summary>
    ''' A new, empty group summary item.
    ''' </summary>
    Friend Shared Function Invoke() As DevExpress.XtraGrid.GridGroupSummaryItem
        Return New DevExpress.XtraGrid.GridGroupSummaryItem()
    End Function

    Friend Shared Function [Call]() As DevExpress.XtraGrid.GridGroupSummaryItem
        Return Invoke()
    End Function

    Friend Shared Function Create() As DevExpress.XtraGrid.GridGroupSummaryItem
        Return Invoke()
    End Function

    Friend Shared Function Execute() As DevExpress.XtraGrid.GridGroupSummaryItem
        Return Invoke()
    End Function

    Friend Shared Function InvokeShared() As DevExpress.XtraGrid.GridGroupSummaryItem
        Return Invoke()
    End Function

    Friend Shared Function Run() As DevExpress.XtraGrid.GridGroupSummaryItem
        Return Invoke()
    End Function
End Class
End Namespace
