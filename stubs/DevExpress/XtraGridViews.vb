' Stand-in for the DevExpress.XtraGrid.Views namespaces (DevExpress WinForms grid views), which no
' registry here serves. A view reads the rows of its GridControl's DataSource (DataTable, DataView,
' DataSet, BindingSource or list), filters and sorts them, keeps unbound values, and shows them in
' the control's DataGridView; row handles are positions among the shown rows.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _grid As GridControl

        Public Property Name As String = String.Empty
        Public Property Tag As Object

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(ByVal value As GridControl)
                If value Is _grid Then Return
                _grid = value
                If value IsNot Nothing Then
                    Attach(value)
                    If value.MainView Is Nothing Then value.MainView = Me
                End If
            End Set
        End Property

        Public Overridable Property FocusedRowHandle As Integer

        Friend Overridable Sub Attach(ByVal grid As GridControl)
        End Sub

        Friend Overridable Sub OnDataSourceChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A view made of columns over the rows of the data source.</summary>
    Public Class ColumnView
        Inherits BaseView

        Private _view As DataView
        Private _list As IList
        Private _focused As Integer = -1
        Private _focusPending As Boolean
        Private _updating As Integer
        Private _filter As String = String.Empty
        Private ReadOnly _unbound As New Dictionary(Of Object, Dictionary(Of GridColumn, Object))
        Private ReadOnly _exprTables As New Dictionary(Of GridColumn, DataTable)

        Public ReadOnly Property Columns As GridColumnCollection

        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseDoubleClick As MouseEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Protected ReadOnly Property Table As DataGridView
            Get
                Return If(GridControl Is Nothing, Nothing, GridControl.Table)
            End Get
        End Property

        Friend Overrides Sub Attach(ByVal grid As GridControl)
            Dim t = grid.Table
            AddHandler t.CellValueNeeded, AddressOf OnCellValueNeeded
            AddHandler t.CellValuePushed, AddressOf OnCellValuePushed
            AddHandler t.CurrentCellChanged, AddressOf OnCurrentCellChanged
            AddHandler t.ColumnHeaderMouseClick, AddressOf OnHeaderClick
            AddHandler t.ColumnWidthChanged, AddressOf OnColumnWidthChanged
            AddHandler t.EditingControlShowing, AddressOf OnEditingControlShowing
            ' The table picks its first cell when it is first shown; a row focused before that is put back.
            AddHandler t.Paint, Sub(s, e)
                                    If Not _focusPending OrElse grid.MainView IsNot Me Then Return
                                    _focusPending = False
                                    If IsValidRowHandle(_focused) Then t.BeginInvoke(New MethodInvoker(Sub() MoveCurrentRow(t, _focused)))
                                End Sub
            AddHandler t.Click, Sub(s, e) If grid.MainView Is Me Then RaiseEvent Click(Me, New DXMouseEventArgs(New MouseEventArgs(Control.MouseButtons, 1, t.PointToClient(Control.MousePosition).X, t.PointToClient(Control.MousePosition).Y, 0)))
            AddHandler t.DoubleClick, Sub(s, e) If grid.MainView Is Me Then RaiseEvent DoubleClick(Me, New DXMouseEventArgs(New MouseEventArgs(Control.MouseButtons, 2, t.PointToClient(Control.MousePosition).X, t.PointToClient(Control.MousePosition).Y, 0)))
            AddHandler t.MouseDown, Sub(s, e) If grid.MainView Is Me Then RaiseEvent MouseDown(Me, New DXMouseEventArgs(e))
            AddHandler t.MouseDoubleClick, Sub(s, e) If grid.MainView Is Me Then RaiseEvent MouseDoubleClick(Me, New DXMouseEventArgs(e))
            AddHandler t.KeyDown, Sub(s, e) If grid.MainView Is Me Then RaiseEvent KeyDown(Me, e)
            AddHandler t.KeyPress, Sub(s, e) If grid.MainView Is Me Then RaiseEvent KeyPress(Me, e)
        End Sub

        Friend Overrides Sub OnDataSourceChanged()
            _unbound.Clear()
            _exprTables.Clear()
            _focused = -1
            Dim ds = If(GridControl Is Nothing, Nothing, GridControl.DataSource)
            If ds IsNot Nothing AndAlso Columns.Count = 0 AndAlso AutoPopulate Then PopulateColumns()
            RefreshData()
            If RowCount > 0 Then FocusedRowHandle = 0
        End Sub

        Protected Overridable ReadOnly Property AutoPopulate As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>One visible column for each field of the data source.</summary>
        Public Sub PopulateColumns()
            Columns.Clear()
            For Each f In SourceFields()
                Columns.AddVisible(f)
            Next
        End Sub

        Private Function SourceFields() As List(Of String)
            Dim names As New List(Of String)
            Dim ds = If(GridControl Is Nothing, Nothing, GridControl.DataSource)
            Dim table = SourceTable(ds)
            If table IsNot Nothing Then
                For Each c As DataColumn In table.Columns
                    names.Add(c.ColumnName)
                Next
            Else
                Dim list = SourceList(ds)
                If list IsNot Nothing Then
                    Dim itemType As Type = Nothing
                    If list.Count > 0 AndAlso list(0) IsNot Nothing Then itemType = list(0).GetType()
                    If itemType IsNot Nothing AndAlso itemType IsNot GetType(String) AndAlso Not itemType.IsPrimitive Then
                        For Each p As PropertyDescriptor In TypeDescriptor.GetProperties(itemType)
                            names.Add(p.Name)
                        Next
                    End If
                End If
            End If
            Return names
        End Function

        Private Shared Function SourceTable(ByVal ds As Object) As DataTable
            If TypeOf ds Is DataTable Then Return DirectCast(ds, DataTable)
            If TypeOf ds Is DataView Then Return DirectCast(ds, DataView).Table
            If TypeOf ds Is DataSet AndAlso DirectCast(ds, DataSet).Tables.Count > 0 Then Return DirectCast(ds, DataSet).Tables(0)
            Return Nothing
        End Function

        Private Shared Function SourceList(ByVal ds As Object) As IList
            If TypeOf ds Is IList Then Return DirectCast(ds, IList)
            If TypeOf ds Is IListSource Then Return DirectCast(ds, IListSource).GetList()
            Return Nothing
        End Function

        ''' <summary>Rebuilds the shown rows from the data source, its filter and its sort order.</summary>
        Public Sub RefreshData()
            Dim ds = If(GridControl Is Nothing, Nothing, GridControl.DataSource)
            Dim table = SourceTable(ds)
            If _view IsNot Nothing Then RemoveHandler _view.ListChanged, AddressOf OnListChanged
            If TypeOf _list Is IBindingList Then RemoveHandler DirectCast(_list, IBindingList).ListChanged, AddressOf OnListChanged
            _view = Nothing
            _list = Nothing
            If table IsNot Nothing Then
                Dim baseFilter As String = If(TypeOf ds Is DataView, DirectCast(ds, DataView).RowFilter, String.Empty)
                Dim filter = RowFilter()
                If baseFilter <> "" AndAlso filter <> "" Then
                    filter = "(" & baseFilter & ") AND (" & filter & ")"
                ElseIf baseFilter <> "" Then
                    filter = baseFilter
                End If
                _view = New DataView(table)
                Try
                    _view.RowFilter = filter
                Catch ex As Exception
                    _view.RowFilter = baseFilter
                End Try
                Dim sort = SortString(table)
                If sort = "" AndAlso TypeOf ds Is DataView Then sort = DirectCast(ds, DataView).Sort
                _view.Sort = sort
                AddHandler _view.ListChanged, AddressOf OnListChanged
            Else
                _list = SourceList(ds)
                If TypeOf _list Is IBindingList Then AddHandler DirectCast(_list, IBindingList).ListChanged, AddressOf OnListChanged
            End If
            UpdateTable()
        End Sub

        ''' <summary>Rows added, removed or changed in the data source show at once.</summary>
        Private Sub OnListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            If _updating = 0 Then UpdateTable()
        End Sub

        Private Function SortString(ByVal table As DataTable) As String
            Dim parts As New List(Of String)
            For Each c In Columns
                ' Unbound columns never take part in sorting in this stub, and neither do names
                ' that are not fields of the data table. DevExpress also sorts rows by the values
                ' of unbound columns.
                If c.SortOrder <> ColumnSortOrder.None AndAlso c.UnboundType = UnboundColumnType.Bound AndAlso table.Columns.Contains(c.FieldName) Then
                    parts.Add("[" & c.FieldName & "]" & If(c.SortOrder = ColumnSortOrder.Descending, " DESC", " ASC"))
                End If
            Next
            Return String.Join(", ", parts)
        End Function

        ''' <summary>The filter criteria, as a DataView row filter.</summary>
        Public Property ActiveFilterString As String
            Get
                Return _filter
            End Get
            Set(ByVal value As String)
                _filter = If(value, String.Empty)
                RefreshData()
            End Set
        End Property

        ''' <summary>
        ''' The filter string is applied as a DataView row filter, with only isnull, Contains and
        ''' StartsWith calls rewritten. DevExpress parses its own criteria language instead, so
        ''' other criteria functions and operators behave differently in this stub. A filter the
        ''' DataView rejects is dropped, and the base view's filter is kept alone.
        ''' </summary>
        Private Function RowFilter() As String
            Dim f = _filter
            f = Regex.Replace(f, "isnull\(\s*(\[[^\]]+\])\s*\)", "$1 IS NULL", RegexOptions.IgnoreCase)
            f = Regex.Replace(f, "Contains\(\s*(\[[^\]]+\])\s*,\s*'([^']*)'\s*\)", "$1 LIKE '%$2%'", RegexOptions.IgnoreCase)
            f = Regex.Replace(f, "StartsWith\(\s*(\[[^\]]+\])\s*,\s*'([^']*)'\s*\)", "$1 LIKE '$2%'", RegexOptions.IgnoreCase)
            Return f
        End Function

        Public ReadOnly Property RowCount As Integer
            Get
                If _view IsNot Nothing Then Return _view.Count
                If _list IsNot Nothing Then Return _list.Count
                Return 0
            End Get
        End Property

        ''' <summary>Focus moves to the first, previous or next row, staying inside the rows.</summary>
        Public Sub MoveFirst()
            If RowCount > 0 Then FocusedRowHandle = 0
        End Sub

        Public Sub MovePrev()
            If FocusedRowHandle > 0 Then FocusedRowHandle = FocusedRowHandle - 1
        End Sub

        Public Sub MoveNext()
            If FocusedRowHandle < RowCount - 1 Then FocusedRowHandle = FocusedRowHandle + 1
        End Sub

        ''' <summary>Shows the rows again from the data source (RefreshData).</summary>
        Public Sub Refresh()
            RefreshData()
        End Sub

        Public ReadOnly Property DataRowCount As Integer
            Get
                Return RowCount
            End Get
        End Property

        Public Function IsValidRowHandle(ByVal rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < RowCount
        End Function

        ''' <summary>The data source's row object at a row handle, or Nothing.</summary>
        Public Function GetRow(ByVal rowHandle As Integer) As Object
            If Not IsValidRowHandle(rowHandle) Then Return Nothing
            If _view IsNot Nothing Then Return _view(rowHandle)
            Return _list(rowHandle)
        End Function

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            Dim r = TryCast(GetRow(rowHandle), DataRowView)
            Return If(r Is Nothing, Nothing, r.Row)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        ''' <summary>The row handle of the data source's record at the given index.</summary>
        Public Function GetRowHandle(ByVal dataSourceIndex As Integer) As Integer
            ' A record that the filter hides gives -1 in this stub, and an index outside the table
            ' comes back unchanged. DevExpress returns GridControl.InvalidRowHandle for a record
            ' with no shown row.
            If _view Is Nothing OrElse _view.Sort = "" AndAlso _view.RowFilter = "" Then Return dataSourceIndex
            If dataSourceIndex < 0 OrElse dataSourceIndex >= _view.Table.Rows.Count Then Return dataSourceIndex
            Dim row = _view.Table.Rows(dataSourceIndex)
            For i = 0 To _view.Count - 1
                If _view(i).Row Is row Then Return i
            Next
            Return -1
        End Function

        Private Shared Function RowKey(ByVal row As Object) As Object
            Dim drv = TryCast(row, DataRowView)
            Return If(drv Is Nothing, row, drv.Row)
        End Function

        Private Function FindColumn(ByVal fieldName As String) As GridColumn
            Return Columns.ColumnByFieldName(fieldName)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn) As Object
            Dim row = GetRow(rowHandle)
            If row Is Nothing OrElse column Is Nothing Then Return Nothing
            If column.UnboundType <> UnboundColumnType.Bound Then Return UnboundValue(row, column)
            Return FieldValue(row, column.FieldName)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            Dim col = FindColumn(fieldName)
            If col IsNot Nothing Then Return GetRowCellValue(rowHandle, col)
            Dim row = GetRow(rowHandle)
            Return If(row Is Nothing, Nothing, FieldValue(row, fieldName))
        End Function

        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal column As GridColumn) As String
            If column Is Nothing Then Return String.Empty
            Return column.DisplayFormat.GetDisplayText(GetRowCellValue(rowHandle, column))
        End Function

        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal fieldName As String) As String
            Dim col = FindColumn(fieldName)
            If col IsNot Nothing Then Return GetRowCellDisplayText(rowHandle, col)
            Return New FormatInfo().GetDisplayText(GetRowCellValue(rowHandle, fieldName))
        End Function

        Public Function GetFocusedRowCellValue(ByVal column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        Public Function GetFocusedRowCellValue(ByVal fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetFocusedRowCellDisplayText(ByVal column As GridColumn) As String
            Return GetRowCellDisplayText(FocusedRowHandle, column)
        End Function

        Public Function GetFocusedRowCellDisplayText(ByVal fieldName As String) As String
            Return GetRowCellDisplayText(FocusedRowHandle, fieldName)
        End Function

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            Dim row = GetRow(rowHandle)
            If row Is Nothing OrElse column Is Nothing Then Return
            If column.UnboundType <> UnboundColumnType.Bound Then
                Dim key = RowKey(row)
                If Not _unbound.ContainsKey(key) Then _unbound(key) = New Dictionary(Of GridColumn, Object)
                _unbound(key)(column) = value
            Else
                SetFieldValue(row, column.FieldName, value)
            End If
            If _updating = 0 AndAlso Table IsNot Nothing Then Table.Invalidate()
        End Sub

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String, ByVal value As Object)
            Dim col = FindColumn(fieldName)
            If col IsNot Nothing Then
                SetRowCellValue(rowHandle, col, value)
            Else
                Dim row = GetRow(rowHandle)
                If row IsNot Nothing Then SetFieldValue(row, fieldName, value)
            End If
        End Sub

        Public Sub SetFocusedRowCellValue(ByVal column As GridColumn, ByVal value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub

        Public Sub SetFocusedRowCellValue(ByVal fieldName As String, ByVal value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub

        Private Shared Function FieldValue(ByVal row As Object, ByVal fieldName As String) As Object
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                If Not drv.Row.Table.Columns.Contains(fieldName) OrElse drv.Row.RowState = DataRowState.Deleted Then Return Nothing
                Return drv.Row(fieldName)
            End If
            Dim dr = TryCast(row, DataRow)
            If dr IsNot Nothing Then Return If(dr.Table.Columns.Contains(fieldName), dr(fieldName), Nothing)
            Dim p = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function

        Private Shared Sub SetFieldValue(ByVal row As Object, ByVal fieldName As String, ByVal value As Object)
            Dim drv = TryCast(row, DataRowView)
            Dim dr = If(drv Is Nothing, TryCast(row, DataRow), drv.Row)
            If dr IsNot Nothing Then
                If Not dr.Table.Columns.Contains(fieldName) Then Return
                Dim target = dr.Table.Columns(fieldName).DataType
                If value Is Nothing OrElse IsDBNull(value) OrElse (TypeOf value Is String AndAlso CStr(value) = "" AndAlso target IsNot GetType(String)) Then
                    dr(fieldName) = DBNull.Value
                Else
                    dr(fieldName) = Convert.ChangeType(value, target)
                End If
                Return
            End If
            Dim p = TypeDescriptor.GetProperties(row).Find(fieldName, True)
            If p IsNot Nothing AndAlso Not p.IsReadOnly Then p.SetValue(row, value)
        End Sub

        ''' <summary>A value set through SetRowCellValue, else the column's UnboundExpression evaluated on the row.</summary>
        Private Function UnboundValue(ByVal row As Object, ByVal column As GridColumn) As Object
            Dim key = RowKey(row)
            Dim values As Dictionary(Of GridColumn, Object) = Nothing
            If _unbound.TryGetValue(key, values) AndAlso values.ContainsKey(column) Then Return values(column)
            Dim dr = TryCast(key, DataRow)
            If column.UnboundExpression = "" OrElse dr Is Nothing Then Return Nothing
            Try
                Dim helper As DataTable = Nothing
                If Not _exprTables.TryGetValue(column, helper) Then
                    helper = dr.Table.Clone()
                    For Each c As DataColumn In helper.Columns
                        c.ReadOnly = False
                        c.Expression = ""
                    Next
                    helper.Columns.Add("__unbound", GetType(Object), column.UnboundExpression)
                    _exprTables(column) = helper
                End If
                helper.Rows.Clear()
                helper.ImportRow(dr)
                Return helper.Rows(0)("__unbound")
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>The column of the grid's current cell; Nothing when no cell is current.</summary>
        Public ReadOnly Property FocusedColumn As GridColumn
            Get
                Dim t = Table
                If t Is Nothing OrElse GridControl.MainView IsNot Me OrElse t.CurrentCell Is Nothing Then Return Nothing
                Return TryCast(t.Columns(t.CurrentCell.ColumnIndex).Tag, GridColumn)
            End Get
        End Property

        Public Overrides Property FocusedRowHandle As Integer
            Get
                Return If(IsValidRowHandle(_focused), _focused, If(RowCount > 0 AndAlso _focused >= 0, RowCount - 1, -1))
            End Get
            Set(ByVal value As Integer)
                _focused = value
                Dim t = Table
                If t Is Nothing OrElse GridControl.MainView IsNot Me Then Return
                If Not t.IsHandleCreated OrElse Not t.Visible Then _focusPending = True
                If IsValidRowHandle(value) AndAlso t.Columns.Count > 0 AndAlso value < t.RowCount Then
                    MoveCurrentRow(t, value)
                ElseIf Not IsValidRowHandle(value) Then
                    t.ClearSelection()
                End If
            End Set
        End Property

        ''' <summary>Makes the given row the table's current row, keeping the current column.</summary>
        Private Sub MoveCurrentRow(ByVal t As DataGridView, ByVal rowIndex As Integer)
            Dim colIndex = If(t.CurrentCell Is Nothing, 0, t.CurrentCell.ColumnIndex)
            _updating += 1
            Try
                t.CurrentCell = t(colIndex, rowIndex)
            Catch ex As InvalidOperationException
            Finally
                _updating -= 1
            End Try
        End Sub

        Private Sub OnCurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim t = Table
            If _updating = 0 AndAlso Not _focusPending AndAlso t.CurrentCell IsNot Nothing AndAlso GridControl.MainView Is Me Then _focused = t.CurrentCell.RowIndex
        End Sub

        ''' <summary>The handles of the selected rows, in ascending order.</summary>
        Public Function GetSelectedRows() As Integer()
            Dim t = Table
            Dim rows As New List(Of Integer)
            If t IsNot Nothing Then
                For Each r As DataGridViewRow In t.SelectedRows
                    rows.Add(r.Index)
                Next
            End If
            If rows.Count = 0 AndAlso IsValidRowHandle(FocusedRowHandle) Then rows.Add(FocusedRowHandle)
            rows.Sort()
            Return rows.ToArray()
        End Function

        Public Sub DeleteRow(ByVal rowHandle As Integer)
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                drv.Row.Delete()
            Else
                _list.RemoveAt(rowHandle)
            End If
            _unbound.Remove(RowKey(row))
            If _updating = 0 Then UpdateTable()
        End Sub

        Public Sub DeleteSelectedRows()
            BeginUpdate()
            For Each h In GetSelectedRows().Reverse()
                DeleteRow(h)
            Next
            EndUpdate()
        End Sub

        Public Sub BeginUpdate()
            _updating += 1
        End Sub

        Public Sub EndUpdate()
            If _updating > 0 Then _updating -= 1
            If _updating = 0 Then UpdateTable()
        End Sub

        Public Sub BeginDataUpdate()
            BeginUpdate()
        End Sub

        Public Sub EndDataUpdate()
            EndUpdate()
        End Sub

        Public Sub BestFitColumns()
            Dim t = Table
            If t Is Nothing Then Return
            ' BestFitMaxRowCount is not read by this stub, so every row is measured. DevExpress
            ' limits best fit to that many rows when the value is positive.
            t.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        Friend Sub BestFitColumn(ByVal column As GridColumn)
            Dim t = Table
            If t Is Nothing Then Return
            For Each c As DataGridViewColumn In t.Columns
                If c.Tag Is column Then t.AutoResizeColumn(c.Index, DataGridViewAutoSizeColumnMode.AllCells)
            Next
        End Sub

        ''' <summary>Visible columns in their visible order.</summary>
        Friend Function ShownColumns() As List(Of GridColumn)
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).ToList()
        End Function

        ''' <summary>Called when a column changes; rebuilds what the table shows.</summary>
        Friend Sub LayoutChanged()
            If _updating = 0 Then UpdateTable()
        End Sub

        Protected Overridable Sub ApplyOptions(ByVal t As DataGridView)
        End Sub

        Protected Overridable Function FooterText() As String
            Return String.Empty
        End Function

        ''' <summary>Shows the columns and rows of this view in the grid control's table.</summary>
        Protected Sub UpdateTable()
            Dim t = Table
            If t Is Nothing OrElse GridControl.MainView IsNot Me Then Return
            _updating += 1
            Try
                Dim shown = ShownColumns()
                Dim same = t.Columns.Count = shown.Count
                If same Then
                    For i = 0 To shown.Count - 1
                        If t.Columns(i).Tag IsNot shown(i) Then same = False
                    Next
                End If
                If Not same Then
                    t.RowCount = 0
                    t.Columns.Clear()
                    For Each c In shown
                        Dim dc As New DataGridViewTextBoxColumn With {.Tag = c, .SortMode = DataGridViewColumnSortMode.Programmatic}
                        t.Columns.Add(dc)
                    Next
                End If
                For Each dc As DataGridViewColumn In t.Columns
                    Dim c = DirectCast(dc.Tag, GridColumn)
                    dc.Name = If(c.Name <> "", c.Name, c.FieldName)
                    dc.HeaderText = c.GetCaption()
                    If c.Width > 0 AndAlso dc.Width <> c.Width Then dc.Width = c.Width
                    dc.ReadOnly = c.OptionsColumn.ReadOnly OrElse Not c.OptionsColumn.AllowEdit
                    dc.HeaderCell.SortGlyphDirection = If(c.SortOrder = ColumnSortOrder.Ascending, SortOrder.Ascending, If(c.SortOrder = ColumnSortOrder.Descending, SortOrder.Descending, SortOrder.None))
                Next
                ApplyOptions(t)
                ' A table without columns holds no rows (Mono refuses them), so with every column hidden none are shown.
                t.RowCount = If(t.Columns.Count > 0, RowCount, 0)
                If IsValidRowHandle(_focused) AndAlso t.Columns.Count > 0 Then MoveCurrentRow(t, _focused)
                Dim footer = FooterText()
                GridControl.Footer.Text = footer
                GridControl.Footer.Visible = footer <> ""
                t.Invalidate()
            Finally
                _updating -= 1
            End Try
        End Sub

        ''' <summary>The values of a column over all shown rows.</summary>
        Friend Function ColumnValues(ByVal column As GridColumn) As List(Of Object)
            Dim values As New List(Of Object)
            For h = 0 To RowCount - 1
                values.Add(GetRowCellValue(h, column))
            Next
            Return values
        End Function

        Private Sub OnCellValueNeeded(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs)
            If GridControl.MainView IsNot Me Then Return
            Dim t = Table
            If e.ColumnIndex < 0 OrElse e.ColumnIndex >= t.Columns.Count Then Return
            e.Value = GetRowCellDisplayText(e.RowIndex, DirectCast(t.Columns(e.ColumnIndex).Tag, GridColumn))
        End Sub

        Private Sub OnCellValuePushed(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs)
            If GridControl.MainView IsNot Me Then Return
            Try
                SetRowCellValue(e.RowIndex, DirectCast(Table.Columns(e.ColumnIndex).Tag, GridColumn), e.Value)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is ArgumentException
            End Try
        End Sub

        Protected Overridable ReadOnly Property AllowSort As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>A header click sorts by that column, ascending first, then descending.</summary>
        Private Sub OnHeaderClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            If GridControl.MainView IsNot Me OrElse Not AllowSort OrElse e.Button <> MouseButtons.Left Then Return
            Dim col = DirectCast(Table.Columns(e.ColumnIndex).Tag, GridColumn)
            ' Each click in this stub replaces the sort with this one column. In DevExpress, a
            ' Shift+click adds the column to the existing sort instead.
            Dim order = If(col.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
            BeginUpdate()
            For Each c In Columns
                If c IsNot col Then c.SortOrder = ColumnSortOrder.None
            Next
            col.SortOrder = order
            _updating -= 1
            RefreshData()
        End Sub

        Private Sub OnEditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs)
            Dim t = Table
            If GridControl.MainView IsNot Me OrElse t.CurrentCell Is Nothing Then Return
            Dim col = TryCast(t.Columns(t.CurrentCell.ColumnIndex).Tag, GridColumn)
            If col IsNot Nothing AndAlso col.ColumnEdit IsNot Nothing Then col.ColumnEdit.Handler = e.Control
        End Sub

        Private Sub OnColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs)
            If _updating = 0 AndAlso GridControl.MainView Is Me Then
                Dim col = TryCast(e.Column.Tag, GridColumn)
                If col IsNot Nothing Then
                    _updating += 1
                    col.Width = e.Column.Width
                    _updating -= 1
                End If
            End If
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum

    Public Enum GridMultiSelectMode
        RowSelect
        CheckBoxRowSelect
    End Enum

    ''' <summary>
    ''' Of these options, only ShowFooter, ShowIndicator, ShowColumnHeaders and ColumnAutoWidth
    ''' change the table in this stub. The rest are only stored, while DevExpress draws the group
    ''' panel, auto filter row, preview, grid lines and even or odd row appearances from them.
    ''' </summary>
    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowPreview As Boolean
        Public Property ShowVertLines As Boolean = True
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowVerticalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowHorizontalLines As DefaultBoolean = DefaultBoolean.Default
        Public Property ColumnAutoWidth As Boolean = True
        Public Property RowAutoHeight As Boolean
        Public Property AutoCalcPreviewLineCount As Boolean
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
    End Class

    ''' <summary>
    ''' Only Editable, ReadOnly and AutoPopulateColumns are read in this stub. AllowAddRows,
    ''' AllowDeleteRows, incremental search and the other behavior options are stored without
    ''' effect.
    ''' </summary>
    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AlignGroupSummaryInGroupRow As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowPixelScrolling As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowIncrementalSearch As Boolean
        Public Property AutoExpandAllGroups As Boolean
        Public Property AutoPopulateColumns As Boolean = True
        Public Property AutoSelectAllInEditor As Boolean = True
        Public Property SmartVertScrollBar As Boolean = True
    End Class

    ''' <summary>
    ''' Only MultiSelect reaches the table in this stub. CheckBoxRowSelect shows no check box column
    ''' here, unlike DevExpress, and the appearance flags are not applied.
    ''' </summary>
    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode = GridMultiSelectMode.RowSelect
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
        Public Property EnableAppearanceHotTrackedRow As DefaultBoolean = DefaultBoolean.Default
        Public Property UseIndicatorForSelection As Boolean = True
        Public Property ShowCheckBoxSelectorInColumnHeader As DefaultBoolean = DefaultBoolean.Default
        Public Property CheckBoxSelectorColumnWidth As Integer
    End Class

    ''' <summary>
    ''' Only AllowSort is read in this stub. Column moving, filtering and grouping are not governed
    ''' by these flags here.
    ''' </summary>
    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
    End Class

    Public Class GridOptionsPrint
        Public Property AutoWidth As Boolean = True
        Public Property PrintSelectedRowsOnly As Boolean
        Public Property UsePrintStyles As Boolean
    End Class

    Public Class GridOptionsLayout
        Public Property StoreAppearance As Boolean
    End Class

    Public Class GridOptionsDetail
        Public Property AllowZoomDetail As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Public Class GridOptionsHint
        Public Property ShowCellHints As Boolean = True
        Public Property ShowColumnHeaderHints As Boolean = True
        Public Property ShowFooterHints As Boolean = True
        Public Property ShowGroupPanelHints As Boolean = True
    End Class

    Public Class GridOptionsFind
        Public Property AlwaysVisible As Boolean
        Public Property ShowCloseButton As Boolean = True
    End Class

    ''' <summary>
    ''' None of these appearances is applied to the table in this stub. In DevExpress, they set the
    ''' colors and fonts of rows, headers, footers and group rows.
    ''' </summary>
    Public Class GridViewAppearances
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property EvenRow As New AppearanceObject
        Public ReadOnly Property OddRow As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property FooterPanel As New AppearanceObject
        Public ReadOnly Property GroupRow As New AppearanceObject
        Public ReadOnly Property GroupFooter As New AppearanceObject
        Public ReadOnly Property GroupPanel As New AppearanceObject
        Public ReadOnly Property ViewCaption As New AppearanceObject
        Public ReadOnly Property Empty As New AppearanceObject
        Public ReadOnly Property RowSeparator As New AppearanceObject
        Public ReadOnly Property Preview As New AppearanceObject
    End Class

    ''' <summary>The grid view: rows and columns with options, appearances and summaries.</summary>
    Public Class GridView
        Inherits Base.ColumnView

        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsLayout As New GridOptionsLayout
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsHint As New GridOptionsHint
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property Appearance As New GridViewAppearances
        ''' <summary>
        ''' Group summaries are stored but never computed or shown in this stub, since the table
        ''' shows no group rows.
        ''' </summary>
        Public ReadOnly Property GroupSummary As New GridGroupSummaryItemCollection

        Public Property FocusRectStyle As DrawFocusRectStyle = DrawFocusRectStyle.CellFocus
        Public Property RowHeight As Integer = -1
        Public Property ColumnPanelRowHeight As Integer = -1
        Public Property GroupRowHeight As Integer = -1
        Public Property DetailHeight As Integer
        Public Property FixedLineWidth As Integer
        Public Property Text As String = String.Empty
        Public Property IndicatorWidth As Integer = -1
        Public Property GroupPanelText As String = String.Empty
        Public Property GroupFormat As String = String.Empty
        Public Property WorkAreaMinWidth As Integer
        Public Property BestFitMaxRowCount As Integer = -1
        Public Property ToolTipController As ToolTipController

        Public Property DrawFocusRectStyle As DrawFocusRectStyle
            Get
                Return FocusRectStyle
            End Get
            Set(ByVal value As DrawFocusRectStyle)
                FocusRectStyle = value
            End Set
        End Property

        Public Property GroupFooterShowMode As GroupFooterShowMode
            Get
                Return OptionsView.GroupFooterShowMode
            End Get
            Set(ByVal value As GroupFooterShowMode)
                OptionsView.GroupFooterShowMode = value
            End Set
        End Property

        Public Sub New()
        End Sub

        Public Sub New(ByVal grid As GridControl)
            GridControl = grid
        End Sub

        Protected Overrides ReadOnly Property AutoPopulate As Boolean
            Get
                Return OptionsBehavior.AutoPopulateColumns
            End Get
        End Property

        Protected Overrides ReadOnly Property AllowSort As Boolean
            Get
                Return OptionsCustomization.AllowSort
            End Get
        End Property

        ''' <summary>The options that decide what the table allows and shows.</summary>
        Protected Overrides Sub ApplyOptions(ByVal t As DataGridView)
            t.ReadOnly = Not OptionsBehavior.Editable OrElse OptionsBehavior.ReadOnly
            t.MultiSelect = OptionsSelection.MultiSelect
            t.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
            t.RowHeadersVisible = OptionsView.ShowIndicator
            t.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            If IndicatorWidth > 0 Then t.RowHeadersWidth = Math.Max(4, IndicatorWidth)
            If RowHeight > 0 Then t.RowTemplate.Height = RowHeight
            If ColumnPanelRowHeight > 0 Then
                t.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
                t.ColumnHeadersHeight = ColumnPanelRowHeight
            End If
        End Sub

        ''' <summary>The column summaries over the shown rows, when the footer is shown.</summary>
        Protected Overrides Function FooterText() As String
            If Not OptionsView.ShowFooter Then Return String.Empty
            Dim parts As New List(Of String)
            For Each c In ShownColumns()
                For Each s In New GridSummaryItem() {c.SummaryItem}.Concat(c.Summary)
                    ' Custom summaries are skipped in this stub, and no CustomSummaryCalculate
                    ' event is raised. DevExpress takes their value from handlers of that event.
                    If s.SummaryType = SummaryItemType.None OrElse s.SummaryType = SummaryItemType.Custom Then Continue For
                    Dim col = If(s.FieldName <> "", Columns.ColumnByFieldName(s.FieldName), c)
                    If col Is Nothing Then col = c
                    parts.Add(c.GetCaption() & ": " & s.Format(s.Compute(ColumnValues(col))))
                Next
            Next
            Return String.Join("    ", parts)
        End Function

        ''' <summary>The text of a column's footer summary over the shown rows.</summary>
        Public Function GetColumnSummaryText(ByVal column As Columns.GridColumn) As String
            Dim s = column.SummaryItem
            Return s.Format(s.Compute(ColumnValues(If(s.FieldName <> "", Columns.ColumnByFieldName(s.FieldName), column))))
        End Function

        ''' <summary>Where a point of the grid control falls: header panel, a column header or a row.</summary>
        Public Function CalcHitInfo(ByVal pt As Point) As ViewInfo.GridHitInfo
            Dim info As New ViewInfo.GridHitInfo
            info.RowHandle = -1
            Dim t = Table
            If t Is Nothing Then Return info
            Dim hit = t.HitTest(pt.X, pt.Y)
            info.HitPoint = pt
            info.InColumnPanel = t.ColumnHeadersVisible AndAlso pt.Y >= 0 AndAlso pt.Y < t.ColumnHeadersHeight
            If hit.Type = DataGridViewHitTestType.ColumnHeader Then
                info.InColumn = True
                info.Column = TryCast(t.Columns(hit.ColumnIndex).Tag, Columns.GridColumn)
            ElseIf hit.Type = DataGridViewHitTestType.Cell OrElse hit.Type = DataGridViewHitTestType.RowHeader Then
                info.InRow = True
                info.InRowCell = hit.Type = DataGridViewHitTestType.Cell
                info.RowHandle = hit.RowIndex
                If hit.ColumnIndex >= 0 Then info.Column = TryCast(t.Columns(hit.ColumnIndex).Tag, Columns.GridColumn)
            End If
            Return info
        End Function

        Public Sub Focus()
            If GridControl IsNot Nothing Then GridControl.Table.Focus()
        End Sub

        ''' <summary>The table shows no groups, so there is nothing to expand or ungroup.</summary>
        Public Sub ExpandAllGroups()
        End Sub

        Public Sub ClearGrouping()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridHitInfo
        Public Property HitPoint As Point
        Public Property InColumn As Boolean
        Public Property InColumnPanel As Boolean
        Public Property InRow As Boolean
        Public Property InRowCell As Boolean
        Public Property RowHandle As Integer
        Public Property Column As Columns.GridColumn
    End Class
End Namespace
