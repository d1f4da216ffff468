' Stand-in for the page settings and the output document of DataDynamics.ActiveReports
' (PageSettings, DataDynamics.ActiveReports.Document.Document with its Pages, Printer,
' PageOrientation, Alignment). A page holds what the report's controls drew on it, in inches,
' and draws it onto any System.Drawing surface; Print hands the pages to a PrintDocument.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Namespace DataDynamics.ActiveReports

    Public Class PageSettings
        Private ReadOnly _margins As New Margins()

        Public Property PaperWidth As Single = 8.5F
        Public Property PaperHeight As Single = 11.0F
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property Orientation As Global.DataDynamics.ActiveReports.Document.PageOrientation

        Public ReadOnly Property Margins As Margins
            Get
                Return _margins
            End Get
        End Property
    End Class

    Public Class Margins
        Public Property Top As Single = 1.0F
        Public Property Bottom As Single = 1.0F
        Public Property Left As Single = 1.0F
        Public Property Right As Single = 1.0F
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Document

    Public Enum PageOrientation
        [Default]
        Portrait
        Landscape
    End Enum

    Public Enum Alignment
        Near
        Far
    End Enum

    Public Class Document
        Private ReadOnly _pages As New PagesCollection()
        Private _printer As Printer

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public Property Name As String

        Public ReadOnly Property Pages As PagesCollection
            Get
                Return _pages
            End Get
        End Property

        Public ReadOnly Property Printer As Printer
            Get
                If _printer Is Nothing Then _printer = New Printer()
                Return _printer
            End Get
        End Property

        Public Sub Print(ByVal showPrintDialog As Boolean, ByVal showStatusDialog As Boolean)
            If _pages.Count = 0 Then Return
            Dim p As Printer = Printer
            If showPrintDialog Then
                Using dlg As New PrintDialog()
                    dlg.Document = p
                    If dlg.ShowDialog() <> DialogResult.OK Then Return
                End Using
            End If
            If Not showStatusDialog Then p.PrintController = New StandardPrintController()
            Dim index As Integer = 0
            Dim handler As PrintPageEventHandler =
                Sub(sender As Object, e As PrintPageEventArgs)
                    _pages(index).Draw(e.Graphics, 0, 0, e.Graphics.DpiX)
                    index += 1
                    e.HasMorePages = index < _pages.Count
                End Sub
            AddHandler p.PrintPage, handler
            Try
                p.Print()
            Finally
                RemoveHandler p.PrintPage, handler
            End Try
        End Sub
    End Class

    Public Class PagesCollection
        Inherits List(Of Page)
    End Class

    Public Class Printer
        Inherits PrintDocument

        Public Property Copies As Short
            Get
                Return PrinterSettings.Copies
            End Get
            Set(ByVal value As Short)
                PrinterSettings.Copies = value
            End Set
        End Property

        ' The system's page settings give a paper source only for an installed printer; without
        ' one the report keeps the source it was given (at first an unnamed, custom one).
        Private _paperSource As New PaperSource()

        Public Property PaperSource As PaperSource
            Get
                If PrinterSettings.IsValid Then Return DefaultPageSettings.PaperSource
                Return _paperSource
            End Get
            Set(ByVal value As PaperSource)
                _paperSource = value
                DefaultPageSettings.PaperSource = value
            End Set
        End Property
    End Class

    Public Class Page
        Friend ReadOnly Items As New List(Of PageItem)

        Friend Sub New(ByVal width As Single, ByVal height As Single, ByVal number As Integer)
            Me.Width = width
            Me.Height = height
            Me.Number = number
        End Sub

        Public ReadOnly Property Width As Single
        Public ReadOnly Property Height As Single
        Friend ReadOnly Property Number As Integer

        ' Draws the page with its top left corner at (x, y) pixels, scale pixels to the inch.
        Friend Sub Draw(ByVal g As Graphics, ByVal x As Single, ByVal y As Single, ByVal scale As Single)
            g.PageUnit = GraphicsUnit.Pixel
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim map As New PageMap With {.X = x, .Y = y, .Scale = scale}
            For Each item As PageItem In Items
                item.Draw(g, map)
            Next
        End Sub
    End Class

    ' Turns page inches into pixels of the surface drawn on.
    Friend NotInheritable Class PageMap
        Friend X As Single
        Friend Y As Single
        Friend Scale As Single

        Friend Function Point(ByVal p As PointF) As PointF
            Return New PointF(X + p.X * Scale, Y + p.Y * Scale)
        End Function

        Friend Function Rect(ByVal r As RectangleF) As RectangleF
            Return New RectangleF(X + r.X * Scale, Y + r.Y * Scale, r.Width * Scale, r.Height * Scale)
        End Function

        Friend Function PenOf(ByVal color As Color, ByVal weight As Single, ByVal dash As DashStyle) As Pen
            Return New Pen(color, Math.Max(weight, 0.5F) / 72.0F * Scale) With {.DashStyle = dash}
        End Function
    End Class

    Friend MustInherit Class PageItem
        Friend MustOverride Sub Draw(ByVal g As Graphics, ByVal map As PageMap)
    End Class

    Friend Class TextItem
        Inherits PageItem

        Friend Text As String
        Friend Bounds As RectangleF
        Friend Font As Font
        Friend Color As Color
        Friend BackColor As Color
        Friend Align As StringAlignment
        Friend VAlign As StringAlignment
        Friend Wrap As Boolean

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal map As PageMap)
            Dim r As RectangleF = map.Rect(Bounds)
            If Not BackColor.IsEmpty Then
                Using b As New SolidBrush(BackColor)
                    g.FillRectangle(b, r)
                End Using
            End If
            Using b As New SolidBrush(Color), f As New StringFormat(), pixelFont As New Font(Font.FontFamily, Font.SizeInPoints / 72.0F * map.Scale, Font.Style, GraphicsUnit.Pixel)
                f.Alignment = Align
                f.LineAlignment = VAlign
                If Not Wrap Then f.FormatFlags = StringFormatFlags.NoWrap
                g.DrawString(Text, pixelFont, b, r, f)
            End Using
        End Sub
    End Class

    Friend Class LineItem
        Inherits PageItem

        Friend P1 As PointF
        Friend P2 As PointF
        Friend Weight As Single = 1
        Friend Dash As DashStyle
        Friend Color As Color

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal map As PageMap)
            Using p As Pen = map.PenOf(Color, Weight, Dash)
                g.DrawLine(p, map.Point(P1), map.Point(P2))
            End Using
        End Sub
    End Class

    Friend Class BoxItem
        Inherits PageItem

        Friend Bounds As RectangleF
        Friend Radius As Single
        Friend Weight As Single = 1
        Friend Dash As DashStyle
        Friend LineColor As Color = Color.Empty
        Friend FillColor As Color = Color.Empty

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal map As PageMap)
            Dim r As RectangleF = map.Rect(Bounds)
            Using p As New GraphicsPath()
                Dim d As Single = Math.Min(Radius * 2 * map.Scale, Math.Min(r.Width, r.Height))
                If d <= 0 Then
                    p.AddRectangle(r)
                Else
                    p.AddArc(r.X, r.Y, d, d, 180, 90)
                    p.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                    p.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                    p.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                    p.CloseFigure()
                End If
                If Not FillColor.IsEmpty Then
                    Using b As New SolidBrush(FillColor)
                        g.FillPath(b, p)
                    End Using
                End If
                If Not LineColor.IsEmpty Then
                    Using pen As Pen = map.PenOf(LineColor, Weight, Dash)
                        g.DrawPath(pen, p)
                    End Using
                End If
            End Using
        End Sub
    End Class

    Friend Class ImageItem
        Inherits PageItem

        Friend Image As Image
        Friend Bounds As RectangleF
        Friend Mode As SizeModes

        ' Where the image lands inside Bounds for the size mode, in inches.
        Friend Function Target() As RectangleF
            Dim w As Single = Image.Width / Math.Max(1.0F, Image.HorizontalResolution)
            Dim h As Single = Image.Height / Math.Max(1.0F, Image.VerticalResolution)
            Select Case Mode
                Case SizeModes.Zoom
                    Dim s As Single = Math.Min(Bounds.Width / w, Bounds.Height / h)
                    Return New RectangleF(Bounds.X + (Bounds.Width - w * s) / 2, Bounds.Y + (Bounds.Height - h * s) / 2, w * s, h * s)
                Case Else
                    Return Bounds
            End Select
        End Function

        Friend Overrides Sub Draw(ByVal g As Graphics, ByVal map As PageMap)
            Dim clip As Region = g.Clip
            g.SetClip(map.Rect(Bounds))
            g.DrawImage(Image, map.Rect(Target()))
            g.Clip = clip
        End Sub
    End Class

End Namespace
