Namespace Global.Support
''' <summary>
''' Apply and Run pass their arguments unchanged to Invoke, so all three methods write the same
''' caption to the same column.
''' </summary>
Friend NotInheritable Class ProtectedSelfHolder090
    ''' <summary>
    ''' Sets the column's caption.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal caption As String)
        ' The caption is the header text the grid shows; a Nothing column throws
        ' NullReferenceException.
        column.Caption = caption
    End Sub

    Friend Shared Sub Apply(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal caption As String)
        Invoke(column, caption)
    End Sub

    Friend Shared Sub Run(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal caption As String)
        Invoke(column, caption)
    End Sub
End Class
End Namespace
