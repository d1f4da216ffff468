Namespace Global.Support
Friend NotInheritable Class GridXlsxExporter
    ''' <summary>
    ''' Writes the grid's rows to an Excel workbook (.xlsx).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal path As String)
        grid.ExportToXlsx(path)
    End Sub
End Class
End Namespace
