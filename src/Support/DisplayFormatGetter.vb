Namespace Global.Support
''' <summary>
''' Gives the column's own format object, so setting its format type or format string changes how
''' that column's cells are shown.
''' </summary>
Friend NotInheritable Class DisplayFormatGetter
    ''' <summary>
    ''' The column's display format.
    ''' </summary>
    Friend Shared Function Invoke(ByVal column As DevExpress.XtraGrid.Columns.GridColumn) As DevExpress.Utils.FormatInfo
        Return column.DisplayFormat
    End Function
End Class
End Namespace
