Namespace Global.Support
Friend NotInheritable Class GridXlsExporter
    ''' <summary>
    ''' Writes the grid's rows to an Excel 97-2003 file (.xls).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal path As String)
        grid.ExportToXls(path)
    End Sub
End Class
End Namespace
