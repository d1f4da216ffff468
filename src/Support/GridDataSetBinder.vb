Namespace Global.Support
Friend NotInheritable Class GridDataSetBinder
    ''' <summary>
    ''' Fills the grid with the rows the SQL selects, as the named table, and gives back how many there are.
    ''' </summary>
    Friend Shared Function Invoke(ByVal db As Global.BelriRia.clsDataBase, ByVal sql As String, ByVal tableName As String, ByVal grid As DevExpress.XtraGrid.GridControl) As Long
        Return db.DataSetBound(sql, tableName, grid)
    End Function
End Class
End Namespace
