' Stand-in for the report viewer of DataDynamics.ActiveReports (Viewer.Viewer with its
' ReportViewer, TableOfContents and Toolbar; Toolbar.PlaceHolder and Toolbar.Separator): a
' Windows Forms control that shows the pages of a Document, with a tool strip to print, zoom and
' move between pages.
Imports DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports.Viewer

    Public Enum ViewType
        Normal
    End Enum

    Public Enum DisplayUnits
        Metric
    End Enum

    Public Class Viewer
        Inherits UserControl

        Private _document As Global.DataDynamics.ActiveReports.Document.Document
        Private ReadOnly _scroller As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = SystemColors.ControlDark}
        Private ReadOnly _surface As New PageSurface()
        Private ReadOnly _reportViewer As ReportView
        Private ReadOnly _toolbar As ViewerToolbar
        Private ReadOnly _toc As New TableOfContentsPane()

        Public Sub New()
            _reportViewer = New ReportView(Me)
            _toolbar = New ViewerToolbar(Me)
            _surface.Owner = Me
            _scroller.Controls.Add(_surface)
            Controls.Add(_scroller)
            Controls.Add(_toolbar.ToolStrip)
        End Sub

        Public Property Document As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return _document
            End Get
            Set(ByVal value As Global.DataDynamics.ActiveReports.Document.Document)
                _document = value
                _reportViewer.CurrentPage = 0
                UpdatePages()
            End Set
        End Property

        Public ReadOnly Property ReportViewer As ReportView
            Get
                Return _reportViewer
            End Get
        End Property

        Public ReadOnly Property Toolbar As ViewerToolbar
            Get
                Return _toolbar
            End Get
        End Property

        Public ReadOnly Property TableOfContents As TableOfContentsPane
            Get
                Return _toc
            End Get
        End Property

        Public Property TabTitleLength As Integer

        Friend ReadOnly Property Pages As IList(Of Page)
            Get
                If _document Is Nothing Then Return New Page() {}
                Return _document.Pages
            End Get
        End Property

        Friend Sub UpdatePages()
            _surface.Size = _surface.Extent()
            _surface.Invalidate()
            Dim top As Integer = _surface.PageTop(_reportViewer.CurrentPage)
            _scroller.AutoScrollPosition = New Point(0, top)
        End Sub

        Friend Sub PrintDocument()
            If _document IsNot Nothing Then _document.Print(True, True)
        End Sub

        ' Draws the pages one under another at the viewer's zoom.
        Private NotInheritable Class PageSurface
            Inherits Control

            Private Const Gap As Integer = 10
            Friend Owner As Viewer

            Public Sub New()
                SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint, True)
            End Sub

            Private Function PixelsPerInch() As Single
                Return Owner.ReportViewer.Zoom * 96.0F
            End Function

            Friend Function Extent() As Size
                Dim w As Single = 0, h As Single = Gap
                For Each p As Page In Owner.Pages
                    w = Math.Max(w, p.Width * PixelsPerInch())
                    h += p.Height * PixelsPerInch() + Gap
                Next
                Return New Size(CInt(w) + Gap * 2, CInt(h))
            End Function

            Friend Function PageTop(ByVal index As Integer) As Integer
                Dim h As Single = Gap
                For i As Integer = 0 To Math.Min(index, Owner.Pages.Count) - 1
                    h += Owner.Pages(i).Height * PixelsPerInch() + Gap
                Next
                Return CInt(h)
            End Function

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                e.Graphics.Clear(SystemColors.ControlDark)
                Dim top As Single = Gap
                For Each p As Page In Owner.Pages
                    e.Graphics.FillRectangle(Brushes.White, Gap, top, p.Width * PixelsPerInch(), p.Height * PixelsPerInch())
                    p.Draw(e.Graphics, Gap, top, PixelsPerInch())
                    top += p.Height * PixelsPerInch() + Gap
                Next
            End Sub
        End Class
    End Class

    Public Class ReportView
        Private ReadOnly _owner As Viewer
        Private _zoom As Single = 1.0F

        Friend Sub New(ByVal owner As Viewer)
            _owner = owner
        End Sub

        ''' <summary>
        ''' Setting CurrentPage only stores the number. The view scrolls to that page when
        ''' UpdatePages next runs, which the Document setter, the page buttons and a zoom change all
        ''' do.
        ''' </summary>
        Public Property CurrentPage As Integer
        ''' <summary>
        ''' DisplayUnits, MultiplePageCols, MultiplePageRows and ViewType are only stored here and
        ''' change nothing on screen, since the surface always draws every page in one column. In
        ''' ActiveReports they choose the viewer's units and its page layout.
        ''' </summary>
        Public Property DisplayUnits As DisplayUnits
        Public Property MultiplePageCols As Integer
        Public Property MultiplePageRows As Integer
        Public Property ViewType As ViewType

        Public Property Zoom As Single
            Get
                Return _zoom
            End Get
            Set(ByVal value As Single)
                _zoom = If(value > 0, value, 1.0F)
                _owner.UpdatePages()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Every property here is only stored, because this viewer draws no table of contents pane. In
    ''' ActiveReports, Visible, Text and Width show, title and size that pane.
    ''' </summary>
    Public Class TableOfContentsPane
        Public Property Enabled As Boolean
        Public Property Visible As Boolean
        Public Property Text As String
        Public Property Width As Integer
    End Class

    Public Class ViewerToolbar
        Private ReadOnly _owner As Viewer
        Private ReadOnly _strip As New ToolStrip With {.Dock = DockStyle.Top}
        Private ReadOnly _tools As ToolsCollection

        Friend Sub New(ByVal owner As Viewer)
            _owner = owner
            _tools = New ToolsCollection(_strip)
            _strip.Items.Add(New ToolStripButton("Print", Nothing, Sub() _owner.PrintDocument()))
            _strip.Items.Add(New ToolStripSeparator())
            _strip.Items.Add(New ToolStripButton("Zoom In", Nothing, Sub() _owner.ReportViewer.Zoom *= 1.25F))
            _strip.Items.Add(New ToolStripButton("Zoom Out", Nothing, Sub() _owner.ReportViewer.Zoom /= 1.25F))
            _strip.Items.Add(New ToolStripSeparator())
            _strip.Items.Add(New ToolStripButton("Previous Page", Nothing, Sub() MoveTo(-1)))
            _strip.Items.Add(New ToolStripButton("Next Page", Nothing, Sub() MoveTo(1)))
        End Sub

        Private Sub MoveTo(ByVal offset As Integer)
            Dim rv As ReportView = _owner.ReportViewer
            rv.CurrentPage = Math.Max(0, Math.Min(_owner.Pages.Count - 1, rv.CurrentPage + offset))
            _owner.UpdatePages()
        End Sub

        Public ReadOnly Property ToolStrip As ToolStrip
            Get
                Return _strip
            End Get
        End Property

        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return _tools
            End Get
        End Property

        Public Property Font As Font
            Get
                Return _strip.Font
            End Get
            Set(ByVal value As Font)
                _strip.Font = value
            End Set
        End Property
    End Class

    Public Class ToolsCollection
        Private ReadOnly _strip As ToolStrip

        Friend Sub New(ByVal strip As ToolStrip)
            _strip = strip
        End Sub

        Public Sub Insert(ByVal index As Integer, ByVal tool As Global.DataDynamics.ActiveReports.Toolbar.Tool)
            _strip.Items.Insert(Math.Max(0, Math.Min(index, _strip.Items.Count)), tool.CreateItem())
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Toolbar

    Public MustInherit Class Tool
        Public Property Id As Integer

        Friend MustOverride Function CreateItem() As ToolStripItem
    End Class

    ' A tool that carries any Windows Forms control on the viewer's tool strip.
    Public Class PlaceHolder
        Inherits Tool

        Private ReadOnly _control As New Panel()

        Public ReadOnly Property Control As Control
            Get
                Return _control
            End Get
        End Property

        Public Property Size As Size
            Get
                Return _control.Size
            End Get
            Set(ByVal value As Size)
                _control.Size = value
            End Set
        End Property

        Friend Overrides Function CreateItem() As ToolStripItem
            Return New ToolStripControlHost(_control) With {.Size = _control.Size}
        End Function
    End Class

    Public Class Separator
        Inherits Tool

        Friend Overrides Function CreateItem() As ToolStripItem
            Return New ToolStripSeparator()
        End Function
    End Class

End Namespace
