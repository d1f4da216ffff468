' Stand-in for the exports of DataDynamics.ActiveReports (Export.Pdf.PdfExport and
' Export.Xls.XlsExport). PdfExport writes a document's pages to a PDF file through PDFsharp, with
' the controls' text as PDF text; XlsExport writes the pages' text to an Excel (xls) workbook
' through NPOI, one sheet per page and one row per line of text.
Imports DataDynamics.ActiveReports.Document
Imports NPOI.HSSF.UserModel
Imports PdfSharp.Drawing
Imports PdfSharp.Drawing.Layout
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace DataDynamics.ActiveReports.Export.Pdf

    Public Class PdfExport

        Public Sub Export(ByVal document As Global.DataDynamics.ActiveReports.Document.Document, ByVal filePath As String)
            FontFiles.Register()
            Using pdf As New PdfDocument()
                ' Uncompressed, so the text drawn on the pages stays readable in the file.
                pdf.Options.NoCompression = True
                pdf.Options.CompressContentStreams = False
                For Each page As Page In document.Pages
                    Dim target As PdfPage = pdf.AddPage()
                    target.Width = XUnit.FromInch(page.Width)
                    target.Height = XUnit.FromInch(page.Height)
                    Using g As XGraphics = XGraphics.FromPdfPage(target)
                        For Each item As PageItem In page.Items
                            DrawItem(g, item)
                        Next
                    End Using
                Next
                If pdf.PageCount = 0 Then pdf.AddPage()
                pdf.Save(filePath)
            End Using
        End Sub

        Private Shared Function Pt(ByVal inches As Single) As Double
            Return inches * 72.0
        End Function

        Private Shared Function Rect(ByVal r As RectangleF) As XRect
            Return New XRect(Pt(r.X), Pt(r.Y), Pt(r.Width), Pt(r.Height))
        End Function

        Private Shared Function PenOf(ByVal color As Color, ByVal weight As Single, ByVal dash As Drawing2D.DashStyle) As XPen
            Return New XPen(XColor.FromArgb(color.ToArgb()), Math.Max(weight, 0.5F)) With {.DashStyle = CType(CInt(dash), XDashStyle)}
        End Function

        Private Shared Sub DrawItem(ByVal g As XGraphics, ByVal item As PageItem)
            If TypeOf item Is TextItem Then
                DrawText(g, CType(item, TextItem))
            ElseIf TypeOf item Is LineItem Then
                Dim l As LineItem = CType(item, LineItem)
                g.DrawLine(PenOf(l.Color, l.Weight, l.Dash), Pt(l.P1.X), Pt(l.P1.Y), Pt(l.P2.X), Pt(l.P2.Y))
            ElseIf TypeOf item Is BoxItem Then
                Dim b As BoxItem = CType(item, BoxItem)
                Dim pen As XPen = If(b.LineColor.IsEmpty, Nothing, PenOf(b.LineColor, b.Weight, b.Dash))
                Dim brush As XBrush = If(b.FillColor.IsEmpty, Nothing, New XSolidBrush(XColor.FromArgb(b.FillColor.ToArgb())))
                If pen Is Nothing AndAlso brush Is Nothing Then Return
                Dim d As Double = Math.Min(Pt(b.Radius) * 2, Math.Min(Pt(b.Bounds.Width), Pt(b.Bounds.Height)))
                If d > 0 Then
                    g.DrawRoundedRectangle(pen, brush, Rect(b.Bounds), New XSize(d, d))
                Else
                    g.DrawRectangle(pen, brush, Rect(b.Bounds))
                End If
            ElseIf TypeOf item Is ImageItem Then
                Dim i As ImageItem = CType(item, ImageItem)
                Using ms As New System.IO.MemoryStream()
                    i.Image.Save(ms, Imaging.ImageFormat.Png)
                    ms.Position = 0
                    Using x As XImage = XImage.FromStream(ms)
                        g.Save()
                        g.IntersectClip(Rect(i.Bounds))
                        g.DrawImage(x, Rect(i.Target()))
                        g.Restore()
                    End Using
                End Using
            End If
        End Sub

        Private Shared Sub DrawText(ByVal g As XGraphics, ByVal t As TextItem)
            If t.Text = "" Then Return
            Dim r As XRect = Rect(t.Bounds)
            If Not t.BackColor.IsEmpty Then g.DrawRectangle(New XSolidBrush(XColor.FromArgb(t.BackColor.ToArgb())), r)
            Dim style As XFontStyleEx = CType(CInt(t.Font.Style), XFontStyleEx)
            Dim font As New XFont(t.Font.FontFamily.Name, t.Font.SizeInPoints, style, New XPdfFontOptions(PdfFontEncoding.Automatic))
            Dim brush As New XSolidBrush(XColor.FromArgb(t.Color.ToArgb()))
            If t.Wrap AndAlso (t.Text.Contains(vbLf) OrElse g.MeasureString(t.Text, font).Width > r.Width) Then
                Dim tf As New XTextFormatter(g)
                tf.Alignment = If(t.Align = StringAlignment.Center, XParagraphAlignment.Center, If(t.Align = StringAlignment.Far, XParagraphAlignment.Right, XParagraphAlignment.Left))
                tf.DrawString(t.Text.Replace(vbCr, ""), font, brush, r)
            Else
                Dim f As New XStringFormat()
                f.Alignment = CType(CInt(t.Align), XStringAlignment)
                f.LineAlignment = CType(CInt(t.VAlign), XLineAlignment)
                g.DrawString(t.Text, font, brush, r, f)
            End If
        End Sub
    End Class

    ' Serves PDFsharp the TrueType files of the fonts the controls name, from the system's font
    ' folders; a family that is not installed falls back to DejaVu Sans (or the first font found).
    Friend NotInheritable Class FontFiles
        Implements IFontResolver

        Private Shared ReadOnly _lock As New Object()
        Private ReadOnly _files As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Friend Shared Sub Register()
            SyncLock _lock
                If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New FontFiles()
            End SyncLock
        End Sub

        Private Sub New()
            Dim dirs As New List(Of String) From {Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "/usr/share/fonts", "/usr/local/share/fonts", System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".fonts")}
            For Each d As String In dirs
                If d = "" OrElse Not System.IO.Directory.Exists(d) Then Continue For
                For Each f As String In System.IO.Directory.GetFiles(d, "*.ttf", System.IO.SearchOption.AllDirectories)
                    Dim key As String = KeyOf(System.IO.Path.GetFileNameWithoutExtension(f))
                    If Not _files.ContainsKey(key) Then _files(key) = f
                Next
            Next
        End Sub

        Private Shared Function KeyOf(ByVal name As String) As String
            Return name.Replace(" ", "").Replace("-", "").Replace("_", "").ToLowerInvariant()
        End Function

        Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Dim suffixes As String() = If(isBold AndAlso isItalic, {"bolditalic", "boldoblique"}, If(isBold, {"bold"}, If(isItalic, {"italic", "oblique"}, {"", "regular", "book"})))
            For Each family As String In {KeyOf(familyName), "dejavusans"}
                For Each s As String In suffixes
                    If _files.ContainsKey(family & s) Then Return New FontResolverInfo(_files(family & s))
                Next
                For Each s As String In {"", "regular", "book"}
                    If _files.ContainsKey(family & s) Then Return New FontResolverInfo(_files(family & s), isBold, isItalic)
                Next
            Next
            If _files.Count = 0 Then Return Nothing
            Return New FontResolverInfo(_files.Values.First(), isBold, isItalic)
        End Function

        Public Function GetFont(ByVal faceName As String) As Byte() Implements IFontResolver.GetFont
            Return System.IO.File.ReadAllBytes(faceName)
        End Function
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Xls

    Public Class XlsExport

        Public Sub Export(ByVal document As Global.DataDynamics.ActiveReports.Document.Document, ByVal filePath As String)
            Export(document.Pages, filePath)
        End Sub

        Public Sub Export(ByVal pages As PagesCollection, ByVal filePath As String)
            Dim book As New HSSFWorkbook()
            For Each page As Page In pages
                Dim sheet = book.CreateSheet("Page " & page.Number)
                ' Text that starts at the same height forms one row, read left to right.
                Dim lines = page.Items.OfType(Of TextItem)().Where(Function(t) t.Text <> "").GroupBy(Function(t) Math.Round(t.Bounds.Y, 2)).OrderBy(Function(l) l.Key)
                Dim rowIndex As Integer = 0
                For Each line In lines
                    Dim row = sheet.CreateRow(rowIndex)
                    Dim cellIndex As Integer = 0
                    For Each t As TextItem In line.OrderBy(Function(i) i.Bounds.X)
                        ' In this stub each cell gets only the plain text, and lines, boxes,
                        ' images, fonts and colors are dropped; ActiveReports' own XlsExport
                        ' carries the formatting of the report's controls into the workbook as
                        ' well.
                        row.CreateCell(cellIndex).SetCellValue(t.Text)
                        cellIndex += 1
                    Next
                    rowIndex += 1
                Next
            Next
            If book.NumberOfSheets = 0 Then book.CreateSheet("Page 1")
            Using fs As New System.IO.FileStream(filePath, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                book.Write(fs)
            End Using
        End Sub
    End Class

End Namespace
