' Stand-in for the DevExpress.XtraGrid namespaces (DevExpress WinForms grid), which no registry here
' serves. GridControl shows the rows of its DataSource through a DataGridView; its GridView keeps
' the columns (caption, field name, visibility, width, display format, unbound values), the
' focused and selected rows, sorting, the filter string and the summaries, all computed from the
' rows of the data source.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        ''' <summary>Row handle of the row where new records are typed.</summary>
        Public Const NewItemRowHandle As Integer = -2

        Friend ReadOnly Table As New DataGridView
        Friend ReadOnly Footer As New Label
        Private _dataSource As Object
        Private _mainView As BaseView

        Public ReadOnly Property ViewCollection As New ViewCollection
        Public ReadOnly Property LevelTree As New GridLevelNode
        ''' <summary>
        ''' A plain holder whose settings are only stored. No navigator control is placed under the
        ''' grid in this stub, while DevExpress shows its embedded navigator when the grid's
        ''' UseEmbeddedNavigator is set.
        ''' </summary>
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator
        ''' <summary>
        ''' Skin and look-and-feel settings made here are only stored and never change how the
        ''' DataGridView is drawn, whereas DevExpress paints the grid with the chosen look and feel.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel

        Public Sub New()
            Table.Dock = DockStyle.Fill
            Table.VirtualMode = True
            Table.ReadOnly = True
            Table.AllowUserToAddRows = False
            Table.AllowUserToDeleteRows = False
            Table.AllowUserToOrderColumns = False
            Table.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Table.MultiSelect = False
            Table.RowHeadersWidth = 24
            Table.BackgroundColor = SystemColors.Window
            Footer.Dock = DockStyle.Bottom
            Footer.AutoSize = False
            Footer.Height = 20
            Footer.Visible = False
            Footer.TextAlign = ContentAlignment.MiddleLeft
            Controls.Add(Table)
            Controls.Add(Footer)
            AddHandler Table.Click, Sub(s, e) OnClick(e)
            AddHandler Table.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Table.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler Table.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Table.KeyPress, Sub(s, e) OnKeyPress(e)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                If _mainView Is Nothing Then MainView = New GridView
                _mainView.OnDataSourceChanged()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(ByVal value As BaseView)
                _mainView = value
                If value Is Nothing Then Return
                If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                If value.GridControl IsNot Me Then value.GridControl = Me
                value.OnDataSourceChanged()
            End Set
        End Property

        ''' <summary>
        ''' This stub always gives the main view; in DevExpress it is the view that has focus, which
        ''' can be an opened detail view.
        ''' </summary>
        Public ReadOnly Property FocusedView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public ReadOnly Property DefaultView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        ''' <summary>Writes the shown rows to an Excel 97-2003 file.</summary>
        Public Sub ExportToXls(ByVal filePath As String)
            XtraPrinting.SheetWriter.Write(filePath, CurrentDocument(), False)
        End Sub

        ''' <summary>
        ''' The export options are ignored here and the file is written as by the one-argument
        ''' overload, whereas DevExpress applies them to the export.
        ''' </summary>
        Public Sub ExportToXls(ByVal filePath As String, ByVal options As XtraPrinting.XlsExportOptionsEx)
            ExportToXls(filePath)
        End Sub

        ''' <summary>Writes the shown rows to an Excel 2007 file.</summary>
        Public Sub ExportToXlsx(ByVal filePath As String)
            XtraPrinting.SheetWriter.Write(filePath, CurrentDocument(), True)
        End Sub

        ''' <summary>
        ''' The options are ignored here too, unlike DevExpress, which uses them to shape the
        ''' exported file.
        ''' </summary>
        Public Sub ExportToXlsx(ByVal filePath As String, ByVal options As XtraPrinting.XlsxExportOptionsEx)
            ExportToXlsx(filePath)
        End Sub

        ''' <summary>The captions and display texts of the shown rows, as a printed document holds them.</summary>
        Friend Function CurrentDocument() As XtraPrinting.GridDocument
            Dim doc As New XtraPrinting.GridDocument
            Dim view = TryCast(_mainView, ColumnView)
            If view Is Nothing Then Return doc
            Dim cols = view.ShownColumns()
            For Each c In cols
                doc.Captions.Add(c.GetCaption())
                doc.Widths.Add(c.Width)
            Next
            For h = 0 To view.RowCount - 1
                Dim values As New List(Of Object)
                For Each c In cols
                    Dim v = view.GetRowCellValue(h, c)
                    If c.DisplayFormat.FormatType <> FormatType.None AndAlso Not String.IsNullOrEmpty(c.DisplayFormat.FormatString) Then
                        values.Add(c.DisplayFormat.GetDisplayText(v))
                    Else
                        values.Add(If(IsDBNull(v), Nothing, v))
                    End If
                Next
                doc.Rows.Add(values.ToArray())
            Next
            Return doc
        End Function

        ''' <summary>
        ''' Empty in this stub, so every setting made during form initialization takes effect at
        ''' once; DevExpress holds back layout and data updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ViewCollection
        Inherits List(Of BaseView)
    End Class

    ''' <summary>A level of the grid's level tree, related to its parent by RelationName.</summary>
    Public Class GridLevelNode
        Public Property RelationName As String = String.Empty
        Public ReadOnly Property Nodes As New GridLevelNodeCollection
    End Class

    Public Class GridLevelNodeCollection
        Inherits List(Of GridLevelNode)
    End Class

    ''' <summary>The record navigator under the grid; its settings are kept.</summary>
    Public Class ControlNavigator
        Public Property Margin As Padding
        Public Property Padding As Padding
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Buttons As New NavigatorButtons
    End Class

    Public Class NavigatorButtons
        Public ReadOnly Property Append As New NavigatorButton
        Public ReadOnly Property Remove As New NavigatorButton
        Public ReadOnly Property Edit As New NavigatorButton
        Public ReadOnly Property EndEdit As New NavigatorButton
        Public ReadOnly Property CancelEdit As New NavigatorButton
    End Class

    Public Class NavigatorButton
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>A summary computed over the rows of a column.</summary>
    Public Class GridSummaryItem
        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String = String.Empty
        Public Property DisplayFormat As String = String.Empty
        Public Property Tag As Object
        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
        End Sub

        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub

        Public Sub SetSummary(ByVal summaryType As SummaryItemType, ByVal displayFormat As String)
            Me.SummaryType = summaryType
            Me.DisplayFormat = displayFormat
        End Sub

        ''' <summary>The summary of the given values, or Nothing when there is none to compute.</summary>
        Friend Function Compute(ByVal values As IEnumerable(Of Object)) As Object
            Dim present = values.Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList()
            Select Case SummaryType
                Case SummaryItemType.Count
                    Return present.Count
                Case SummaryItemType.Sum, SummaryItemType.Average, SummaryItemType.Min, SummaryItemType.Max
                    Dim nums As New List(Of Decimal)
                    For Each v In present
                        Dim d As Decimal
                        If TypeOf v Is IConvertible AndAlso Decimal.TryParse(Convert.ToString(v), d) Then nums.Add(d)
                    Next
                    If SummaryType = SummaryItemType.Sum Then Return nums.Sum()
                    If nums.Count = 0 Then Return Nothing
                    If SummaryType = SummaryItemType.Average Then Return nums.Average()
                    If SummaryType = SummaryItemType.Min Then Return nums.Min()
                    Return nums.Max()
            End Select
            Return Nothing
        End Function

        Friend Function Format(ByVal value As Object) As String
            If value Is Nothing Then Return String.Empty
            If String.IsNullOrEmpty(DisplayFormat) Then Return Convert.ToString(value)
            Try
                If Not DisplayFormat.Contains("{") AndAlso TypeOf value Is IFormattable Then Return DirectCast(value, IFormattable).ToString(DisplayFormat, Nothing)
                Return String.Format(DisplayFormat, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        Public Property ShowInGroupColumnFooter As GridColumn

        Public Sub New()
        End Sub

        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal showInGroupColumnFooter As GridColumn)
            MyBase.New(summaryType, fieldName, String.Empty)
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
        End Sub
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits List(Of GridGroupSummaryItem)

        Public Shadows Function Add(ByVal summaryType As SummaryItemType, ByVal fieldName As String) As GridSummaryItem
            Dim item As New GridGroupSummaryItem(summaryType, fieldName, Nothing)
            MyBase.Add(item)
            Return item
        End Function

        Public Shadows Function Add(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal showInGroupColumnFooter As GridColumn) As GridSummaryItem
            Dim item As New GridGroupSummaryItem(summaryType, fieldName, showInGroupColumnFooter)
            MyBase.Add(item)
            Return item
        End Function

        Public Shadows Function Add(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal showInGroupColumnFooter As GridColumn, ByVal displayFormat As String) As GridSummaryItem
            Dim item As New GridGroupSummaryItem(summaryType, fieldName, showInGroupColumnFooter)
            item.DisplayFormat = displayFormat
            MyBase.Add(item)
            Return item
        End Function

        ''' <summary>Adds the item and gives its index.</summary>
        Public Shadows Function Add(ByVal item As GridGroupSummaryItem) As Integer
            MyBase.Add(item)
            Return Count - 1
        End Function

        Public ReadOnly Property Items(ByVal index As Integer) As GridGroupSummaryItem
            Get
                Return Me(index)
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem

        Public Sub New()
        End Sub

        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits List(Of GridColumnSummaryItem)

        Public Shadows Function Add(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal displayFormat As String) As GridColumnSummaryItem
            Dim item As New GridColumnSummaryItem(summaryType, fieldName, displayFormat)
            MyBase.Add(item)
            Return item
        End Function
    End Class

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
    End Class

    ''' <summary>A column of a view: the field it shows and how.</summary>
    Public Class GridColumn
        Inherits Component

        Friend View As ColumnView
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _sortOrder As ColumnSortOrder = ColumnSortOrder.None
        Private _caption As String = String.Empty
        Private _fieldName As String = String.Empty
        Private _unboundExpression As String = String.Empty

        Public Property Name As String = String.Empty
        Public Property Tag As Object
        Public Property UnboundType As UnboundColumnType = UnboundColumnType.Bound
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property SummaryItem As New GridColumnSummaryItem
        Public ReadOnly Property Summary As New GridColumnSummaryItemCollection
        Public Property GroupIndex As Integer = -1

        ''' <summary>The in-place editor for the column's cells; kept with the column.</summary>
        Public Property ColumnEdit As XtraEditors.Repository.RepositoryItem

        ''' <summary>The header's alignment, kept in AppearanceHeader.</summary>
        Public Property HeaderAlignment As HorzAlignment
            Get
                Return AppearanceHeader.TextOptions.HAlignment
            End Get
            Set(ByVal value As HorzAlignment)
                AppearanceHeader.TextOptions.HAlignment = value
            End Set
        End Property

        ''' <summary>The editing control of a cell of this column while one is edited, else Nothing.</summary>
        Public ReadOnly Property FocusedEditor As Control
            Get
                If View Is Nothing OrElse View.GridControl Is Nothing Then Return Nothing
                Dim t = View.GridControl.Table
                If t.IsCurrentCellInEditMode AndAlso t.CurrentCell IsNot Nothing AndAlso t.Columns(t.CurrentCell.ColumnIndex).Tag Is Me Then Return t.EditingControl
                Return Nothing
            End Get
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                Changed()
            End Set
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(ByVal value As String)
                _fieldName = If(value, String.Empty)
                Changed()
            End Set
        End Property

        Public Property UnboundExpression As String
            Get
                Return _unboundExpression
            End Get
            Set(ByVal value As String)
                _unboundExpression = If(value, String.Empty)
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                If value = _visible Then Return
                _visible = value
                If value AndAlso _visibleIndex < 0 AndAlso View IsNot Nothing Then
                    _visibleIndex = View.Columns.Where(Function(c) c.Visible AndAlso c IsNot Me).Count()
                End If
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return If(_visible, _visibleIndex, -1)
            End Get
            Set(ByVal value As Integer)
                _visibleIndex = value
                _visible = value >= 0
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(ByVal value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(ByVal value As ColumnSortOrder)
                _sortOrder = value
                If View IsNot Nothing Then View.RefreshData()
            End Set
        End Property

        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                Return If(View Is Nothing, -1, View.Columns.IndexOf(Me))
            End Get
        End Property

        Public Function GetCaption() As String
            Return If(String.IsNullOrEmpty(_caption), _fieldName, _caption)
        End Function

        Public Sub BestFit()
            If View IsNot Nothing Then View.BestFitColumn(Me)
        End Sub

        Private Sub Changed()
            If View IsNot Nothing Then View.LayoutChanged()
        End Sub
    End Class

    ''' <summary>The columns of a view, found by index or by field name.</summary>
    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        Private ReadOnly _view As ColumnView

        Friend Sub New(ByVal view As ColumnView)
            _view = view
        End Sub

        ''' <summary>The column itself when it belongs to this collection, else Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal column As GridColumn) As GridColumn
            Get
                Return If(Contains(column), column, Nothing)
            End Get
        End Property

        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        ''' <summary>The column at a position given as a Long.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal index As Long) As GridColumn
            Get
                Return MyBase.Item(CInt(index))
            End Get
        End Property

        Public Function ColumnByFieldName(ByVal fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function ColumnByName(ByVal name As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overloads Function Add() As GridColumn
            Dim col As New GridColumn
            Add(col)
            Return col
        End Function

        Public Function AddField(ByVal fieldName As String) As GridColumn
            Dim col As New GridColumn With {.FieldName = fieldName}
            Add(col)
            Return col
        End Function

        Public Function AddVisible(ByVal fieldName As String) As GridColumn
            Return AddVisible(fieldName, String.Empty)
        End Function

        Public Function AddVisible(ByVal fieldName As String, ByVal caption As String) As GridColumn
            Dim col As New GridColumn With {.FieldName = fieldName, .Caption = caption}
            Add(col)
            col.Visible = True
            col.VisibleIndex = Me.Where(Function(c) c.Visible AndAlso c IsNot col).Count()
            Return col
        End Function

        Public Sub AddRange(ByVal columns As IEnumerable(Of GridColumn))
            For Each c In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            item.View = _view
            MyBase.InsertItem(index, item)
            _view.LayoutChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).View = Nothing
            MyBase.RemoveItem(index)
            _view.LayoutChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            _view.LayoutChanged()
        End Sub
    End Class
End Namespace
