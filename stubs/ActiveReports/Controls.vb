' Stand-in for the report controls of DataDynamics.ActiveReports (ARControl, Label, TextBox, Line,
' Shape, Picture, CheckBox, Barcode, CrossSectionLine, CrossSectionBox, ReportInfo) and their
' enumerations. Each control draws itself onto a report page when its section is placed.
' Positions and sizes are in inches, relative to the section; line weights are in points.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports

    ''' <summary>
    ''' Defines the report controls and the enumerations they use. When PageLayout places a section,
    ''' each visible control's Draw offsets its inch bounds by the section's page position and adds
    ''' text, line, box or image items to the page. Cross-section lines and boxes draw through
    ''' DrawSpan only when the page ends. TextStyle reads a control's style text into the font,
    ''' colour and alignments of a TextItem.
    ''' </summary>
    Public Enum LineStyle
        Solid
        Dash
        Transparent
    End Enum

    Public Enum VerticalTextAlignment
        Top
        Middle
        Bottom
    End Enum

    Public Enum ShapeType
        Rectangle
        RoundRect
    End Enum

    Public Enum SizeModes
        Stretch
        Zoom
    End Enum

    Public Enum BarCodeStyle
        Code39
        Code_128_C
        Code_128auto
        EAN_13
        UPC_A
        PostNet
    End Enum

    Public Enum BarCodeCaptionPosition
        Below
    End Enum

    Public Enum SummaryFunc
        Sum
    End Enum

    Public MustInherit Class ARControl
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property Tag As Object

        ' The left edge under its other name, and the width and height as one size.
        Public Property X As Single
            Get
                Return Left
            End Get
            Set(ByVal value As Single)
                Left = value
            End Set
        End Property

        Public Property Size As SizeF
            Get
                Return New SizeF(Width, Height)
            End Get
            Set(ByVal value As SizeF)
                Width = value.Width
                Height = value.Height
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Function Bounds(ByVal x As Single, ByVal y As Single) As RectangleF
            Return New RectangleF(x + Left, y + Top, Width, Height)
        End Function

        ' x and y are the page position of the section's top left corner.
        Friend Overridable Sub Draw(ByVal page As Page, ByVal x As Single, ByVal y As Single)
        End Sub

        ' Cross-section controls span from their section down to the page footer (bottom).
        Friend Overridable Sub DrawSpan(ByVal page As Page, ByVal x As Single, ByVal y As Single, ByVal bottom As Single)
        End Sub

        Friend Shared Function Dash(ByVal style As LineStyle) As DashStyle
            Return If(style = LineStyle.Dash, DashStyle.Dash, DashStyle.Solid)
        End Function

        Friend Shared Function LineColorOf(ByVal style As LineStyle) As Color
            Return If(style = LineStyle.Transparent, Color.Empty, Color.Black)
        End Function
    End Class

    Public Class Label
        Inherits ARControl

        Public Property Text As String = ""
        Public Property Style As String = ""
        Public Property HyperLink As String
        Public Property MultiLine As Boolean = True
        Public Property Font As Font
        Public Property VerticalAlignment As VerticalTextAlignment
        Public Property CanGrow As Boolean
        Public Property CanShrink As Boolean

        ''' <summary>
        ''' CanGrow, CanShrink and HyperLink are not used here, so the label always keeps its set
        ''' height in this stub, while in ActiveReports a CanGrow control grows taller to fit its
        ''' text.
        ''' </summary>
        Friend Overrides Sub Draw(ByVal page As Page, ByVal x As Single, ByVal y As Single)
            page.Items.Add(TextStyle.Parse(Style, Font, VerticalAlignment).Item(Text, Bounds(x, y), MultiLine))
        End Sub
    End Class

    Public Class TextBox
        Inherits ARControl

        Public Property Text As String = ""
        Public Property Style As String = ""
        Public Property MultiLine As Boolean = True
        Public Property Font As Font
        Public Property VerticalAlignment As VerticalTextAlignment
        Public Property OutputFormat As String
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property SummaryFunc As SummaryFunc

        ''' <summary>
        ''' In this stub, OutputFormat and SummaryFunc are ignored and Text is printed as set, while
        ''' ActiveReports formats the value with OutputFormat and computes the summary that the text
        ''' box is set to.
        ''' </summary>
        Friend Overrides Sub Draw(ByVal page As Page, ByVal x As Single, ByVal y As Single)
            page.Items.Add(TextStyle.Parse(Style, Font, VerticalAlignment).Item(Text, Bounds(x, y), MultiLine))
        End Sub
    End Class

    ''' <summary>A rich text box; its text is drawn as plain text.</summary>
    Public Class RichTextBox
        Inherits ARControl

        Public Property Text As String = ""
        Public Property Font As Font

        Friend Overrides Sub Draw(ByVal page As Page, ByVal x As Single, ByVal y As Single)
            page.Items.Add(TextStyle.Parse("", Font, VerticalTextAlignment.Top).Item(Text, Bounds(x, y), True))
        End Sub
    End Class

    ''' <summary>
    ''' A table of text cells, drawn row under row from its top: each row is RowHeight high and the
    ''' width is shared equally among ColumnCount columns. Table(row, column) is a cell.
    ''' </summary>
    Public Class Table
        Inherits ARControl

        Private ReadOnly _rows As TableRowCollection

        Public Sub New()
            _rows = New TableRowCollection(Me)
        End Sub

        Public Property ColumnCount As Integer = 1
        Public Property RowHeight As Single = 0.2F
        Public Property Font As Font

        Public ReadOnly Property Rows As TableRowCollection
            Get
                Return _rows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal row As Integer, ByVal column As Integer) As TableCell
            Get
                Return _rows(row).Cells(column)
            End Get
        End Property

        Friend Overrides Sub Draw(ByVal page As Page, ByVal x As Single, ByVal y As Single)
            Dim w As Single = Width / Math.Max(1, ColumnCount)
            For r As Integer = 0 To _rows.Count - 1
                For c As Integer = 0 To _rows(r).Cells.Count - 1
                    Dim cell As TableCell = _rows(r).Cells(c)
                    Dim item As TextItem = TextStyle.Parse("", Font, VerticalTextAlignment.Top).Item(If(cell.Value Is Nothing, "", cell.Value.ToString()), New RectangleF(x + Left + c * w, y + Top + r * RowHeight, w, RowHeight), True)
                    If cell.Style.Alignment = Alignment.Far Then item.Align = StringAlignment.Far
                    page.Items.Add(item)
                Next
            Next
        End Sub
    End Class

    Public Class TableRowCollection
        Private ReadOnly _table As Table
        Private ReadOnly _rows As New List(Of TableRow)

        Friend Sub New(ByVal table As Table)
            _table = table
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As TableRow
            Get
                Return _rows(index)
            End Get
        End Property

        Public Sub Clear()
            _rows.Clear()
        End Sub

        ' Adds a row of empty cells, one for each of the table's columns, and gives its index.
        Public Function Add() As Integer
            _rows.Add(New TableRow(_table.ColumnCount))
            Return _rows.Count - 1
        End Function
    End Class

    Public Class TableRow
        Private ReadOnly _cells As New List(Of TableCell)

        Friend Sub New(ByVal columns As Integer)
            For i As Integer = 1 To columns
                _cells.Add(New TableCell())
            Next
        End Sub

        Public ReadOnly Property Cells As List(Of TableCell)
            Get
                Return _cells
            End Get
        End Property
    End Class

    Public Class TableCell
        Private ReadOnly _style As New CellStyle()

        Public Property Value As Object

        Public ReadOnly Property Style As CellStyle
            Get
                Return _style
            End Get
        End Property
    End Class

    Public Class CellStyle
        Public Property Alignment As Alignment
    End Class

    Public Class ReportInfo
        Inherits ARControl

        Public Property Style As String = ""
        Public Property FormatString As String = "{PageNumber}"

        Friend Overrides Sub Draw(ByVal page As Page, ByVal x As Single, ByVal y As Single)
            ' In this stub, only {PageNumber} and {RunDateTime} are replaced, so a {PageCount} in
            ' FormatString prints as written, while ActiveReports fills it with the total number
            ' of pages.
            Dim text As String = FormatString.Replace("{PageNumber}", CStr(page.Number)).Replace("{RunDateTime}", Now.ToString())
            page.Items.Add(TextStyle.Parse(Style, Nothing, VerticalTextAlignment.Top).Item(text, Bounds(x, y), False))
        End Sub
    End Class

    Public Class CheckBox
        Inherits ARControl

        Public Property Checked As Boolean

        Friend Overrides Sub Draw(ByVal page As Page, ByVal x As Single, ByVal y As Single)
            Dim r As RectangleF = Bounds(x, y)
            Dim size As Single = Math.Min(0.15F, r.Height)
            Dim box As New RectangleF(r.X, r.Y + (r.Height - size) / 2, size, size)
            page.Items.Add(New BoxItem With {.Bounds = box, .LineColor = Color.Black, .Weight = 0.75F})
            If Checked Then
                page.Items.Add(New LineItem With {.P1 = box.Location, .P2 = New PointF(box.Right, box.Bottom), .Color = Color.Black, .Weight = 0.75F})
                page.Items.Add(New LineItem With {.P1 = New PointF(box.Right, box.Top), .P2 = New PointF(box.Left, box.Bottom), .Color = Color.Black, .Weight = 0.75F})
            End If
        End Sub
    End Class

    Public Class Line
        Inherits ARControl

        Public Property X1 As Single
        Public Property Y1 As Single
        Public Property X2 As Single
        Public Property Y2 As Single
        Public Property LineWeight As Single = 1
        Public Property LineStyle As LineStyle

        Friend Overrides Sub Draw(ByVal page As Page, ByVal x As Single, ByVal y As Single)
            Dim c As Color = LineColorOf(LineStyle)
            If c.IsEmpty Then Return
            page.Items.Add(New LineItem With {.P1 = New PointF(x + X1, y + Y1), .P2 = New PointF(x + X2, y + Y2), .Weight = LineWeight, .Dash = Dash(LineStyle), .Color = c})
        End Sub
    End Class

    Public Class Shape
        Inherits ARControl

        Public Property Style As ShapeType
        Public Property RoundingRadius As Single
        Public Property LineWeight As Single = 1
        Public Property LineStyle As LineStyle
        Public Property BackColor As Color = Color.Empty

        Friend Overrides Sub Draw(ByVal page As Page, ByVal x As Single, ByVal y As Single)
            page.Items.Add(New BoxItem With {.Bounds = Bounds(x, y), .Radius = If(Style = ShapeType.RoundRect, RoundingRadius, 0), .Weight = LineWeight, .Dash = Dash(LineStyle), .LineColor = LineColorOf(LineStyle), .FillColor = BackColor})
        End Sub
    End Class

    Public Class Picture
        Inherits ARControl

        Private _imageData As IO.Stream

        Public Property Image As Image
        Public Property SizeMode As SizeModes
        Public Property LineWeight As Single
        Public Property HyperLink As String

        Public Property Sizing As SizeModes
            Get
                Return SizeMode
            End Get
            Set(ByVal value As SizeModes)
                SizeMode = value
            End Set
        End Property

        Public Property ImageData As IO.Stream
            Get
                Return _imageData
            End Get
            Set(ByVal value As IO.Stream)
                _imageData = value
                Image = If(value Is Nothing, Nothing, System.Drawing.Image.FromStream(value))
            End Set
        End Property

        Friend Overrides Sub Draw(ByVal page As Page, ByVal x As Single, ByVal y As Single)
            If Image IsNot Nothing Then page.Items.Add(New ImageItem With {.Image = Image, .Bounds = Bounds(x, y), .Mode = SizeMode})
            If LineWeight > 0 Then page.Items.Add(New BoxItem With {.Bounds = Bounds(x, y), .Weight = LineWeight, .LineColor = Color.Black})
        End Sub
    End Class

    ' Drawn as simple bars taken from the text's character codes, with the text below; no symbology.
    Public Class Barcode
        Inherits ARControl

        Public Property Text As String = ""
        Public Property Style As BarCodeStyle
        Public Property CaptionPosition As BarCodeCaptionPosition
        Public Property Font As Font

        ''' <summary>
        ''' In this stub, Style and CaptionPosition are read by nothing, so every barcode style
        ''' gives the same bars with the caption below, while the ActiveReports control encodes Text
        ''' in the chosen symbology.
        ''' </summary>
        Friend Overrides Sub Draw(ByVal page As Page, ByVal x As Single, ByVal y As Single)
            Dim r As RectangleF = Bounds(x, y)
            If Text = "" Then Return
            Dim f As Font = If(Font, New Font("Courier New", 8.0F))
            Dim caption As Single = Math.Min(r.Height / 2, f.SizeInPoints / 72.0F * 1.2F)
            Dim bars As New RectangleF(r.X, r.Y, r.Width, r.Height - caption)
            ' Each character gives eight bars, narrow for a 0 bit and wide for a 1 bit.
            Dim widths As New List(Of Integer)
            For Each ch As Char In Text
                For bit As Integer = 7 To 0 Step -1
                    widths.Add(If(((AscW(ch) >> bit) And 1) = 1, 2, 1))
                Next
            Next
            Dim unit As Single = bars.Width / (widths.Sum() * 2)
            Dim pos As Single = bars.X
            For Each w As Integer In widths
                page.Items.Add(New BoxItem With {.Bounds = New RectangleF(pos, bars.Y, w * unit, bars.Height), .FillColor = Color.Black})
                pos += w * unit * 2
            Next
            page.Items.Add(New TextItem With {.Text = Text, .Bounds = New RectangleF(r.X, bars.Bottom, r.Width, caption), .Font = f, .Color = Color.Black, .Align = StringAlignment.Center})
        End Sub
    End Class

    Public Class CrossSectionLine
        Inherits ARControl

        Friend Overrides Sub DrawSpan(ByVal page As Page, ByVal x As Single, ByVal y As Single, ByVal bottom As Single)
            page.Items.Add(New LineItem With {.P1 = New PointF(x + Left, y + Top), .P2 = New PointF(x + Left, bottom), .Color = Color.Black})
        End Sub
    End Class

    Public Class CrossSectionBox
        Inherits ARControl

        Friend Overrides Sub DrawSpan(ByVal page As Page, ByVal x As Single, ByVal y As Single, ByVal bottom As Single)
            page.Items.Add(New BoxItem With {.Bounds = New RectangleF(x + Left, y + Top, Width, Math.Max(0, bottom - y - Top)), .LineColor = Color.Black})
        End Sub
    End Class

    ' Reads the controls' style text ("font-size: 10pt; font-weight: bold; text-align: center").
    Friend NotInheritable Class TextStyle
        Private _family As String = "Arial"
        Private _size As Single = 10.0F
        Private _fontStyle As FontStyle = FontStyle.Regular
        Private _color As Color = Color.Black
        Private _back As Color = Color.Empty
        Private _align As StringAlignment = StringAlignment.Near
        Private _valign As StringAlignment = StringAlignment.Near

        Friend Shared Function Parse(ByVal style As String, ByVal font As Font, ByVal valign As VerticalTextAlignment) As TextStyle
            Dim t As New TextStyle()
            If font IsNot Nothing Then
                t._family = font.FontFamily.Name
                t._size = font.SizeInPoints
                t._fontStyle = font.Style
            End If
            t._valign = If(valign = VerticalTextAlignment.Middle, StringAlignment.Center, If(valign = VerticalTextAlignment.Bottom, StringAlignment.Far, StringAlignment.Near))
            For Each part As String In If(style, "").Split(";"c)
                Dim i As Integer = part.IndexOf(":"c)
                If i < 0 Then Continue For
                Dim value As String = part.Substring(i + 1).Trim()
                Select Case part.Substring(0, i).Trim().ToLowerInvariant()
                    Case "font-family" : t._family = value.Trim("'"c, """"c)
                    Case "font-size"
                        Dim size As Single
                        If Single.TryParse(value.Replace("pt", ""), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, size) Then t._size = size
                    Case "font-weight" : If value.ToLowerInvariant() = "bold" Then t._fontStyle = t._fontStyle Or FontStyle.Bold Else t._fontStyle = t._fontStyle And Not FontStyle.Bold
                    Case "font-style" : If value.ToLowerInvariant() = "italic" Then t._fontStyle = t._fontStyle Or FontStyle.Italic
                    Case "text-decoration" : If value.ToLowerInvariant() = "underline" Then t._fontStyle = t._fontStyle Or FontStyle.Underline
                    Case "text-align" : t._align = If(value = "center", StringAlignment.Center, If(value = "right", StringAlignment.Far, StringAlignment.Near))
                    Case "vertical-align" : t._valign = If(value = "middle", StringAlignment.Center, If(value = "bottom", StringAlignment.Far, StringAlignment.Near))
                    Case "color" : t._color = ColorOf(value, t._color)
                    Case "background-color" : t._back = ColorOf(value, t._back)
                End Select
            Next
            Return t
        End Function

        Private Shared Function ColorOf(ByVal value As String, ByVal fallback As Color) As Color
            Try
                Return ColorTranslator.FromHtml(value)
            Catch ex As Exception
                Return fallback
            End Try
        End Function

        Friend Function Item(ByVal text As String, ByVal bounds As RectangleF, ByVal wrap As Boolean) As TextItem
            Return New TextItem With {.Text = If(text, ""), .Bounds = bounds, .Font = New Font(_family, _size, _fontStyle, GraphicsUnit.Point), .Color = _color, .BackColor = _back, .Align = _align, .VAlign = _valign, .Wrap = wrap}
        End Function
    End Class

End Namespace
