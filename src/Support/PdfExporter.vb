Namespace Global.Support
Friend NotInheritable Class PdfExporter
    ''' <summary>
    ''' Writes the printing system's document to a PDF file.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal ps As DevExpress.XtraPrinting.PrintingSystem, ByVal path As String)
        ps.ExportToPdf(path)
    End Sub
End Class
End Namespace
