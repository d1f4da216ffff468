' Stand-in for DataDynamics.ActiveReports.ActiveReport (the report engine's report class) and
' DDCssLib.StyleSheetRule, which no registry here serves. Run raises the report's events in the
' engine's order over its data source and lays the sections' controls out on the pages of Document.
' Sizes and positions are in inches.
Imports System.ComponentModel
Imports DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports

    ''' <summary>
    ''' Runs a report over its data source. Run clears Document's pages, raises ReportStart and
    ''' DataInitialize, and turns DataSource into a row list. The nested PageLayout then places
    ''' group headers, detail rows in columns, group footers and each page footer onto pages that it
    ''' adds to Document, raising PageStart for every new page. FieldCollection holds the current
    ''' record's values and is filled from a DataRow or DataRowView before each FetchData. The loop
    ''' ends when EOF is set, either by the row count or by a FetchData handler.
    ''' </summary>
    Public Class ActiveReport
        Inherits Component
        Implements ISupportInitialize

        Public Class FetchEventArgs
            Inherits EventArgs
            Public Property EOF As Boolean
        End Class

        Public Delegate Sub FetchEventHandler(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Public Event ReportStart As EventHandler
        Public Event DataInitialize As EventHandler
        Public Event FetchData As FetchEventHandler
        Public Event PageStart As EventHandler
        Public Event ReportEnd As EventHandler

        Private ReadOnly _sections As New List(Of Section)
        Private ReadOnly _styleSheet As New List(Of DDCssLib.StyleSheetRule)
        Private ReadOnly _fields As New FieldCollection()
        Private ReadOnly _pageSettings As New PageSettings()
        Private _document As New Global.DataDynamics.ActiveReports.Document.Document("")

        Public Property DataSource As Object
        Public Property MasterReport As Boolean
        Public Property PrintWidth As Single = 6.5F
        Public Property ScriptLanguage As String
        ''' <summary>
        ''' In this stub, Script and ScriptLanguage are only stored and never run, unlike
        ''' ActiveReports, which compiles the report script and runs its event code.
        ''' </summary>
        Public Property Script As String

        Public ReadOnly Property Sections As List(Of Section)
            Get
                Return _sections
            End Get
        End Property

        Public ReadOnly Property StyleSheet As List(Of DDCssLib.StyleSheetRule)
            Get
                Return _styleSheet
            End Get
        End Property

        Public ReadOnly Property Fields As FieldCollection
            Get
                Return _fields
            End Get
        End Property

        Public ReadOnly Property PageSettings As PageSettings
            Get
                Return _pageSettings
            End Get
        End Property

        Public ReadOnly Property Document As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return _document
            End Get
        End Property

        Public ReadOnly Property Printer As Printer
            Get
                Return _document.Printer
            End Get
        End Property

        Public Shared Function CmToInch(ByVal cm As Single) As Single
            Return cm / 2.54F
        End Function

        Public Shared Function MillimetersToInches(ByVal mm As Single) As Single
            Return mm / 25.4F
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' Engine order: ReportStart, DataInitialize, then per page PageStart and the page header;
        ' group headers once; per record FetchData (until EOF) and the detail's Format and
        ' BeforePrint; group footers; the page footer closes each page; ReportEnd last.
        Public Sub Run()
            _document.Pages.Clear()
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            RaiseEvent DataInitialize(Me, EventArgs.Empty)
            Dim rows As IList = RowsOf(DataSource)
            Dim layout As New PageLayout(Me)
            layout.NewPage()
            ' In this stub, each group header prints once before the first record, unlike
            ' ActiveReports, which starts a new group and reprints the header each time the value
            ' of the GroupHeader's DataField changes.
            For Each g As Section In _sections.OfType(Of GroupHeader)()
                layout.Place(g)
            Next
            Dim details As List(Of Detail) = _sections.OfType(Of Detail)().ToList()
            Dim index As Integer = 0
            Do
                Dim args As New FetchEventArgs()
                If rows IsNot Nothing Then
                    args.EOF = index >= rows.Count
                    If Not args.EOF Then _fields.Fill(rows(index))
                Else
                    ' Unbound: without a FetchData handler the detail prints once.
                    args.EOF = FetchDataEvent Is Nothing AndAlso index > 0
                End If
                RaiseEvent FetchData(Me, args)
                If args.EOF Then Exit Do
                index += 1
                For Each d As Detail In details
                    layout.PlaceDetail(d)
                Next
            Loop
            layout.EndColumns()
            For Each g As Section In Enumerable.Reverse(_sections.OfType(Of GroupFooter)())
                layout.Place(g)
            Next
            layout.EndPage()
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnPageStart()
            RaiseEvent PageStart(Me, EventArgs.Empty)
        End Sub

        Private Shared Function RowsOf(ByVal source As Object) As IList
            If TypeOf source Is DataTable Then Return CType(source, DataTable).DefaultView
            If TypeOf source Is IList Then Return CType(source, IList)
            If TypeOf source Is IEnumerable Then Return CType(source, IEnumerable).Cast(Of Object)().ToList()
            Return Nothing
        End Function

        ' Places sections top to bottom on the current page and starts a new page when one does
        ' not fit; the page footer sits at the bottom margin.
        Private NotInheritable Class PageLayout
            Private ReadOnly _report As ActiveReport
            Private _page As Page
            Private _y As Single
            Private _bodyTop As Single
            Private _column As Integer
            Private _rowHeight As Single
            Private ReadOnly _open As New List(Of KeyValuePair(Of ARControl, Single))

            Public Sub New(ByVal report As ActiveReport)
                _report = report
            End Sub

            Private ReadOnly Property Settings As PageSettings
                Get
                    Return _report.PageSettings
                End Get
            End Property

            Private ReadOnly Property Footer As PageFooter
                Get
                    Return _report.Sections.OfType(Of PageFooter)().FirstOrDefault()
                End Get
            End Property

            Private ReadOnly Property Bottom As Single
                Get
                    Dim f As PageFooter = Footer
                    Return _page.Height - Settings.Margins.Bottom - If(f Is Nothing, 0.0F, f.Height)
                End Get
            End Property

            Public Sub NewPage()
                Dim w As Single = Settings.PaperWidth
                Dim h As Single = Settings.PaperHeight
                If Settings.Orientation = PageOrientation.Landscape AndAlso w < h Then
                    Dim t As Single = w : w = h : h = t
                End If
                _page = New Page(w, h, _report.Document.Pages.Count + 1)
                _report.Document.Pages.Add(_page)
                _y = Settings.Margins.Top
                _report.OnPageStart()
                For Each s As Section In _report.Sections.OfType(Of PageHeader)()
                    Draw(s, Settings.Margins.Left, _y)
                    _y += s.Height
                Next
                _bodyTop = _y
            End Sub

            Public Sub EndPage()
                Dim f As PageFooter = Footer
                Dim top As Single = Bottom
                If f IsNot Nothing Then
                    f.OnFormat()
                    f.OnBeforePrint()
                End If
                For Each item As KeyValuePair(Of ARControl, Single) In _open
                    item.Key.DrawSpan(_page, Settings.Margins.Left, item.Value, top)
                Next
                _open.Clear()
                If f IsNot Nothing Then DrawControls(f, Settings.Margins.Left, top)
            End Sub

            Public Sub Place(ByVal s As Section)
                s.OnFormat()
                s.OnBeforePrint()
                If _y + s.Height > Bottom AndAlso _y > _bodyTop Then
                    EndPage()
                    NewPage()
                End If
                DrawControls(s, Settings.Margins.Left, _y)
                _y += s.Height
            End Sub

            Public Sub PlaceDetail(ByVal d As Detail)
                d.OnFormat()
                d.OnBeforePrint()
                Dim count As Integer = Math.Max(1, d.ColumnCount)
                Dim width As Single = (_page.Width - Settings.Margins.Left - Settings.Margins.Right - d.ColumnSpacing * (count - 1)) / count
                ' Records fill the columns across, then move down a row.
                If _column = 0 AndAlso _y + d.Height > Bottom AndAlso _y > _bodyTop Then
                    EndPage()
                    NewPage()
                End If
                DrawControls(d, Settings.Margins.Left + _column * (width + d.ColumnSpacing), _y)
                _rowHeight = Math.Max(_rowHeight, d.Height)
                _column += 1
                If _column >= count Then EndColumns()
            End Sub

            Public Sub EndColumns()
                If _column > 0 Then _y += _rowHeight
                _column = 0
                _rowHeight = 0
            End Sub

            Private Sub Draw(ByVal s As Section, ByVal x As Single, ByVal y As Single)
                s.OnFormat()
                s.OnBeforePrint()
                DrawControls(s, x, y)
            End Sub

            Private Sub DrawControls(ByVal s As Section, ByVal x As Single, ByVal y As Single)
                For Each c As ARControl In s.Controls
                    If Not c.Visible Then Continue For
                    If TypeOf c Is CrossSectionLine OrElse TypeOf c Is CrossSectionBox Then
                        _open.Add(New KeyValuePair(Of ARControl, Single)(c, y))
                    Else
                        c.Draw(_page, x, y)
                    End If
                Next
            End Sub
        End Class
    End Class

    ' Values of the current record, filled by Run before each FetchData.
    Public Class FieldCollection
        Private ReadOnly _fields As New Dictionary(Of String, Field)(StringComparer.OrdinalIgnoreCase)

        Default Public ReadOnly Property Item(ByVal name As String) As Field
            Get
                Dim f As Field = Nothing
                If Not _fields.TryGetValue(name, f) Then
                    f = New Field(name)
                    _fields(name) = f
                End If
                Return f
            End Get
        End Property

        Friend Sub Fill(ByVal row As Object)
            Dim view As DataRowView = TryCast(row, DataRowView)
            Dim r As DataRow = If(view IsNot Nothing, view.Row, TryCast(row, DataRow))
            If r Is Nothing Then Return
            For Each col As DataColumn In r.Table.Columns
                Item(col.ColumnName).Value = r(col)
            Next
        End Sub
    End Class

    Public Class Field
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String
        Public Property Value As Object
    End Class

End Namespace

Namespace DDCssLib
    Public Class StyleSheetRule
        Public Sub New(ByVal ruleText As String, ByVal ParamArray selectors As String())
            Me.RuleText = ruleText
            Me.Selectors = selectors
        End Sub

        Public ReadOnly Property RuleText As String
        Public ReadOnly Property Selectors As String()
    End Class
End Namespace
