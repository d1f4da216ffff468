' Queries stock rows for the current company, optionally narrowed by the search box or by a
' numeric value, and copies them into a five-column DataTable that SearchData stores in
' _stockTable and returns. GroupAllData then sets footer and group summaries on two of those
' columns in the detail grid view. The query, command and reader all live in shared DatabaseModule
' fields, so each search overwrites them and reuses the module's one connection. The double-click
' and Add handlers set the shared IsDataLoaded and IsSaved flags around opening a single reused
' frmReceivedDetail window.
Option Explicit On

Imports System.Data.OleDb
Imports Support

Partial Public Class frmStockMain
    Inherits System.Windows.Forms.Form

#Region " Private Variables "
#End Region

#Region "Methods"

    ''' <summary>
    ''' Builds one of three queries: with no filter, only the company clause; with a filter and
    ''' Param2 equal to the configured value, the search text three times plus the company clause;
    ''' with any other Param2, the company id and Param2.
    ''' </summary>
    Private Function SearchData(Optional IsFilter As Boolean = False, Optional Param2 As Long = 0) As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(266160)

        'To Generate and Execute Sql
        Dim RecordCount As Long
        If IsFilter Then
            If Param2 = ResourceReader.ReadInt32(135852) Then
                ' Replace doubles each single quote so the typed text stays inside its quoted SQL
                ' literal, e.g. it's becomes it''s.
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(242858) &
                    Replace(Trim(txtSearch.Text), "'", "''") & StringTable2.GetString(243171) &
                    Replace(Trim(txtSearch.Text), "'", "''") & StringTable2.GetString(28968) &
                    Replace(Trim(txtSearch.Text), "'", "''") & StringTable2.GetString(266456) &
                    CStr(RecordStore.Defaults.CompanyId) & StringTable2.GetString(266505)
            Else
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(38322) &
                    CStr(RecordStore.Defaults.CompanyId) & StringTable2.GetString(245189) &
                    CStr(Param2) & StringTable2.GetString(266505)
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(38322) & CStr(RecordStore.Defaults.CompanyId) & StringTable2.GetString(266505)
        End If

        ' A new table replaces _stockTable on each call. The column names are the same keys used
        ' to read reader fields below, so the two lists must stay in step.
        _stockTable = New DataTable()
        _stockTable.Columns.Add(StringTable2.GetString(241398), GetType(Integer))
        _stockTable.Columns.Add(StringTable2.GetString(27341), GetType(Integer))
        _stockTable.Columns.Add(StringTable2.GetString(235954), GetType(String))
        _stockTable.Columns.Add(StringTable2.GetString(235996), GetType(DateTime))
        _stockTable.Columns.Add(StringTable2.GetString(134567), GetType(Double))

        ' The connection is opened only when its state equals the configured value, and otherwise
        ' it is reused as it stands.
        If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(135928) Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
            ' RecordCount moves forward once per Read, whatever the HasRows check gives, so the
            ' label reports rows read from the reader.
            RecordCount = ResourceReader.ReadInt32(135932)
            Do While DatabaseModule.Reader.Read()
                If DatabaseModule.Reader.HasRows Then
                    ' The third field goes through ToString, so a DBNull there is stored as an
                    ' empty string. The other fields are stored as read and must convert to their
                    ' column types.
                    _stockTable.Rows.Add(New Object() {
                        DatabaseModule.Reader(StringTable2.GetString(241398)),
                        DatabaseModule.Reader(StringTable2.GetString(27341)),
                        DatabaseModule.Reader(StringTable2.GetString(235954)).ToString(),
                        DatabaseModule.Reader(StringTable2.GetString(235996)),
                        DatabaseModule.Reader(StringTable2.GetString(134567))})
                End If
                RecordCount = RecordCount + ResourceReader.ReadInt32(135960)
            Loop
        Finally
            ' The reader is closed and the command disposed even when a row fails to add. The
            ' connection is left open for later calls.
            DatabaseModule.Reader.Close()
            DatabaseModule.Command.Dispose()
        End Try
        ' The search text is already copied into SqlText, so clearing the box here does not affect
        ' the results.
        txtSearch.Text = ""
        txtSearch.Focus()
        lblRecordCount.Text = StringTable2.GetString(29531) & CStr(RecordCount) & StringTable2.GetString(29550)

        Return _stockTable
    End Function

    ''' <summary>
    ''' PopulateColumns must run before the Columns lookups below, because the lookups find columns
    ''' by the same keys the DataTable uses. Clearing the group summaries first keeps repeated calls
    ''' from adding duplicates.
    ''' </summary>
    Public Sub GroupAllData()
        grd_StockDetailView.PopulateColumns()
        grd_StockDetailView.GroupSummary.Clear()

        ' To enable footer summary
        Me.grd_StockDetailView.OptionsView.ShowFooter = ResourceReader.ReadInt32(135964) <> 0
        Me.grd_StockDetailView.OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(135968), DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)

        Dim Summary As DevExpress.XtraGrid.Columns.GridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Summary = grd_StockDetailView.Columns(StringTable2.GetString(134567))

        Summary.SummaryItem.SummaryType = CType(ResourceReader.ReadInt32(135972), DevExpress.Data.SummaryItemType)
        Summary.SummaryItem.DisplayFormat = StringTable2.GetString(31518)
        grd_StockDetailView.GroupSummary.Add(CType(ResourceReader.ReadInt32(135976), DevExpress.Data.SummaryItemType), StringTable2.GetString(134567))

        Dim Sum As DevExpress.XtraGrid.Columns.GridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Sum = grd_StockDetailView.Columns(StringTable2.GetString(235954))

        Sum.SummaryItem.SummaryType = CType(ResourceReader.ReadInt32(135980), DevExpress.Data.SummaryItemType)
        Sum.SummaryItem.DisplayFormat = StringTable2.GetString(31559)
        grd_StockDetailView.GroupSummary.Add(CType(ResourceReader.ReadInt32(135984), DevExpress.Data.SummaryItemType), StringTable2.GetString(235954))
    End Sub

#End Region

    Private Sub btnClose_Click(sender As Object, e As EventArgs)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs when the main view is double-clicked. The id is read from the first selected row of the
    ''' detail view.
    ''' </summary>
    Private Sub grd_StockData_DoubleClick(sender As Object, e As EventArgs) Handles gv_main.DoubleClick
        Dim SelectedId As Long
        If TryCast(grd_StockData.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount = ResourceReader.ReadInt32(135988) Then

        Else
            SelectedId = CLng(grd_StockDetailView.GetRowCellValue(grd_StockDetailView.GetSelectedRows()(ResourceReader.ReadInt32(135992)), StringTable2.GetString(241398)))
            ' The If turns the id comparison into 1 or 0, and that result is tested against a
            ' configured value.
            If IsNothing(SelectedId) Or If(SelectedId > ResourceReader.ReadInt32(135996), 1, 0) = ResourceReader.ReadInt32(136000) Then
                Return
            End If
            DatabaseModule.IsExported = ResourceReader.ReadInt32(136004) <> 0
            If TryCast(grd_StockData.MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount = ResourceReader.ReadInt32(136008) Then
                Return
            End If
            DatabaseModule.IsDataLoaded = ResourceReader.ReadInt32(136012) <> 0
            DatabaseModule.IsSaved = ResourceReader.ReadInt32(136016) <> 0
            ' ShowStockDetail uses the non-modal Show, so the flags below are set right after the
            ' window appears, not when it closes.
            ShowStockDetail()
            DatabaseModule.IsDataLoaded = ResourceReader.ReadInt32(136020) <> 0
            DatabaseModule.IsSaved = ResourceReader.ReadInt32(136024) <> 0
        End If
    End Sub

    ''' <summary>
    ''' Shows the received entry window for the stock entry (one at a time: an open one is reused),
    ''' as the received list does.
    ''' </summary>
    Private Sub ShowStockDetail()
        ' Only one detail window is kept open at a time. A reused window keeps its caption and
        ' dock, and only a new one takes this form's caption.
        Dim entry As frmReceivedDetail = Application.OpenForms.OfType(Of frmReceivedDetail)().FirstOrDefault()
        If entry Is Nothing Then
            entry = New frmReceivedDetail()
            entry.Text = Me.Text
            entry.Dock = DockStyle.Fill
        End If
        entry.Show()
    End Sub

    Private Sub chk_StockAll_ValueChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' In quiet mode, a fixed count query that returns more than the configured limit shows a
    ''' message and blocks the add. Unlike the double-click path, the flags are not reset after the
    ''' window opens.
    ''' </summary>
    Private Sub OnAddClick(sender As Object, e As EventArgs) Handles bni_add.Click
        If AppFlags.IsQuietMode Then
            DatabaseModule.SqlText = StringTable2.GetString(247157)
            If _dataBase.GetRecordCount(DatabaseModule.SqlText) > ResourceReader.ReadInt32(136028) Then
                Dim Result As DialogResult = MessageBox.Show(StringTable2.GetString(73233), StringTable2.GetString(9311), CType(ResourceReader.ReadInt32(136032), MessageBoxButtons), CType(ResourceReader.ReadInt32(136036), MessageBoxIcon))
                Return
            End If
        End If
        DatabaseModule.IsDataLoaded = ResourceReader.ReadInt32(136040) <> 0
        DatabaseModule.IsSaved = ResourceReader.ReadInt32(136044) <> 0
        ShowStockDetail()
    End Sub

End Class
