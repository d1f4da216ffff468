Namespace Global.Support
''' <summary>
''' Apply and Run pass their arguments unchanged to Invoke, so all three methods set the same
''' column's Visible property.
''' </summary>
Friend NotInheritable Class ReceiptPrinter2
    ''' <summary>
    ''' Shows or hides the column.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal value As Boolean)
        ' True shows the column in the grid and False hides it; a Nothing column throws
        ' NullReferenceException.
        column.Visible = value
    End Sub

    Friend Shared Sub Apply(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal value As Boolean)
        Invoke(column, value)
    End Sub

    Friend Shared Sub Run(ByVal column As DevExpress.XtraGrid.Columns.GridColumn, ByVal value As Boolean)
        Invoke(column, value)
    End Sub
End Class
End Namespace
