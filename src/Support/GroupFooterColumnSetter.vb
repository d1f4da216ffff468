Namespace Global.Support
Friend NotInheritable Class GroupFooterColumnSetter
    ''' <summary>
    ''' Shows the group summary item under the column in the group footer (ShowInGroupColumnFooter).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal item As DevExpress.XtraGrid.GridGroupSummaryItem, ByVal column As DevExpress.XtraGrid.Columns.GridColumn)
        item.ShowInGroupColumnFooter = column
    End Sub
End Class
End Namespace
