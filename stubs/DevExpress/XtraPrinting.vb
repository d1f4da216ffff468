' Stand-in for the DevExpress.XtraPrinting namespace (DevExpress WinForms printing and export),
' which no registry here serves. A PrintableComponentLink takes the shown rows of a GridControl
' into its PrintingSystem's document; the document is written to Excel files through NPOI and
' to PDF files through PDFsharp.
Imports System.IO
Imports NPOI.SS.UserModel
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace DevExpress.XtraPrinting
    ''' <summary>Column captions, widths and row values taken from a grid.</summary>
    Public Class GridDocument
        Public ReadOnly Property Captions As New List(Of String)
        Public ReadOnly Property Widths As New List(Of Integer)
        Public ReadOnly Property Rows As New List(Of Object())
    End Class

    Public Class XlsExportOptionsEx
        Public Property ExportType As Export.ExportType = Export.ExportType.Default
    End Class

    Public Class XlsxExportOptionsEx
        Public Property ExportType As Export.ExportType = Export.ExportType.Default
    End Class

    ''' <summary>Holds the document built by a link and writes it to files.</summary>
    Public Class PrintingSystem
        Inherits System.ComponentModel.Component

        Public Property Document As New GridDocument

        ''' <summary>
        ''' In DevExpress these exports write out the pages as the link laid them out. This stub
        ''' writes only plain copies of the captions and cell values, with no styles. The PDF is a
        ''' table scaled to the page width, in landscape when the column widths add up to more than
        ''' 700. The sheet has a caption row and then one row per grid row.
        ''' </summary>
        Public Sub ExportToPdf(ByVal filePath As String)
            PdfWriter.Write(filePath, Document)
        End Sub

        Public Sub ExportToXls(ByVal filePath As String)
            SheetWriter.Write(filePath, Document, False)
        End Sub

        Public Sub ExportToXlsx(ByVal filePath As String)
            SheetWriter.Write(filePath, Document, True)
        End Sub
    End Class

    ''' <summary>Builds a printing system's document from a component (a GridControl).</summary>
    Public Class PrintableComponentLink
        Inherits System.ComponentModel.Component

        Public Property Component As System.ComponentModel.IComponent
        Public Property PrintingSystem As PrintingSystem

        Public Sub New()
            Me.New(New PrintingSystem)
        End Sub

        Public Sub New(ByVal ps As PrintingSystem)
            PrintingSystem = ps
        End Sub

        Public ReadOnly Property PrintingSystemBase As PrintingSystem
            Get
                Return PrintingSystem
            End Get
        End Property

        ''' <summary>
        ''' Only a GridControl gives rows in this stub. Any other component, or Nothing, leaves an
        ''' empty document, unlike DevExpress, which builds a document from any printable component
        ''' set on the link.
        ''' </summary>
        Public Sub CreateDocument()
            Dim grid = TryCast(Component, XtraGrid.GridControl)
            PrintingSystem.Document = If(grid Is Nothing, New GridDocument, grid.CurrentDocument())
        End Sub
    End Class

    ''' <summary>Writes a document as one sheet: a caption row, then the rows.</summary>
    Friend NotInheritable Class SheetWriter
        Public Shared Sub Write(ByVal filePath As String, ByVal doc As GridDocument, ByVal xlsx As Boolean)
            Dim book As IWorkbook = If(xlsx, CType(New NPOI.XSSF.UserModel.XSSFWorkbook(), IWorkbook), New NPOI.HSSF.UserModel.HSSFWorkbook())
            Dim sheet = book.CreateSheet("Sheet1")
            Dim header = sheet.CreateRow(0)
            For i = 0 To doc.Captions.Count - 1
                header.CreateCell(i).SetCellValue(doc.Captions(i))
                sheet.SetColumnWidth(i, Math.Min(255, Math.Max(8, doc.Widths(i) \ 7)) * 256)
            Next
            For r = 0 To doc.Rows.Count - 1
                Dim row = sheet.CreateRow(r + 1)
                Dim values = doc.Rows(r)
                For i = 0 To values.Length - 1
                    Dim cell = row.CreateCell(i)
                    Dim v = values(i)
                    If v Is Nothing Then Continue For
                    If TypeOf v Is Boolean Then
                        cell.SetCellValue(CBool(v))
                    ElseIf TypeOf v Is Date Then
                        ' Dates are written as text in the current culture's general format, not
                        ' as date cells as the DevExpress Excel export writes them.
                        cell.SetCellValue(CDate(v).ToString("G"))
                    ElseIf TypeOf v Is Byte OrElse TypeOf v Is Short OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse
                           TypeOf v Is Single OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then
                        cell.SetCellValue(Convert.ToDouble(v))
                    Else
                        cell.SetCellValue(Convert.ToString(v))
                    End If
                Next
            Next
            Using fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                book.Write(fs)
            End Using
        End Sub
    End Class

    ''' <summary>Writes a document as a PDF table, on as many pages as the rows need.</summary>
    Friend NotInheritable Class PdfWriter
        Public Shared Sub Write(ByVal filePath As String, ByVal doc As GridDocument)
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New FileFontResolver
            Dim pdf As New PdfDocument
            Dim font As New XFont("Sans", 8)
            Dim bold As New XFont("Sans", 8, XFontStyleEx.Bold)
            Const margin As Double = 30, lineHeight As Double = 14
            Dim total = Math.Max(1, doc.Widths.Sum())
            Dim page As PdfPage = Nothing
            Dim gfx As XGraphics = Nothing
            Dim y As Double = 0
            Dim widths As New List(Of Double)
            Dim drawRow = Sub(values As IList(Of String), f As XFont)
                              Dim x = margin
                              For i = 0 To values.Count - 1
                                  Dim rect As New XRect(x + 2, y, Math.Max(1, widths(i) - 4), lineHeight)
                                  gfx.Save()
                                  gfx.IntersectClip(rect)
                                  gfx.DrawString(values(i), f, XBrushes.Black, rect, XStringFormats.CenterLeft)
                                  gfx.Restore()
                                  x += widths(i)
                              Next
                              gfx.DrawLine(XPens.LightGray, margin, y + lineHeight, margin + widths.Sum(), y + lineHeight)
                              y += lineHeight
                          End Sub
            Dim newPage = Sub()
                              If gfx IsNot Nothing Then gfx.Dispose()
                              page = pdf.AddPage()
                              page.Orientation = If(total > 700, PdfSharp.PageOrientation.Landscape, PdfSharp.PageOrientation.Portrait)
                              gfx = XGraphics.FromPdfPage(page)
                              widths = doc.Widths.Select(Function(w) w * (page.Width.Point - 2 * margin) / total).ToList()
                              y = margin
                              drawRow(doc.Captions, bold)
                          End Sub
            newPage()
            For Each values In doc.Rows
                If y + lineHeight > page.Height.Point - margin Then newPage()
                drawRow(values.Select(Function(v) If(v Is Nothing, String.Empty, Convert.ToString(v))).ToList(), font)
            Next
            gfx.Dispose()
            pdf.Save(filePath)
        End Sub
    End Class

    ''' <summary>Gives PDFsharp a TrueType file of this machine for every font it asks for.</summary>
    Friend NotInheritable Class FileFontResolver
        Implements IFontResolver

        Private Shared ReadOnly Candidates As String() = {
            Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arial.ttf"),
            Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "arialbd.ttf"),
            "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf",
            "/usr/share/fonts/truetype/dejavu/DejaVuSans-Bold.ttf"}

        Public Function ResolveTypeface(ByVal familyName As String, ByVal bold As Boolean, ByVal italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo(If(bold, "bold", "regular"))
        End Function

        Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
            Dim files = Candidates.Where(Function(f) File.Exists(f)).ToList()
            If files.Count = 0 AndAlso Directory.Exists("/usr/share/fonts") Then
                files = Directory.GetFiles("/usr/share/fonts", "*.ttf", SearchOption.AllDirectories).ToList()
            End If
            If files.Count = 0 Then Throw New FileNotFoundException("No TrueType font file found for the PDF export.")
            Dim pick = If(faceName = "bold", files.FirstOrDefault(Function(f) f.ToLowerInvariant().Contains("bd") OrElse f.Contains("Bold")), Nothing)
            Dim regular = files.FirstOrDefault(Function(f) Not f.Contains("Bold") AndAlso Not f.EndsWith("bd.ttf"))
            Return File.ReadAllBytes(If(pick, If(regular, files(0))))
        End Function
    End Class
End Namespace
