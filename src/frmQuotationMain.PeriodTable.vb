' Loads quotation records from the database into a DataTable and resets the search box, count
' label and grid controls around it, then opens the detail view for the grid row the user has
' focused. BuildQuotationTable builds its query in DatabaseModule.SqlText, can narrow it by
' DatabaseModule.StartTime and EndTime, and keeps the result in _quotationTable. EditQuotation
' reads the focused row's ID through the same key as the table's first column, so renaming that
' column affects both methods. Both methods work through shared DatabaseModule state, and
' EditQuotation sets several of its flags before calling ShowQuotationDetail.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmQuotationMain
    Inherits Form

    Private Function BuildQuotationTable(Optional ByVal Result As Byte = 0) As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(222930)
        Dim RowCount As Long
        Dim View As GridView
        ' The date filter is added only when Result equals the stored value; each bound goes
        ' through FormatSqlDate before being joined into the query text.
        If Result = ResourceReader.ReadInt32(107068) Then
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(228130) & Me.FormatSqlDate(DatabaseModule.StartTime) & StringTable2.GetString(29784) & Me.FormatSqlDate(DatabaseModule.EndTime) & StringTable2.GetString(228288)
        End If

        ' A new table replaces the field on every call, so earlier rows are never carried over.
        _quotationTable = New DataTable()
        _quotationTable.Columns.Add(StringTable2.GetString(205762), GetType(Integer))
        _quotationTable.Columns.Add(StringTable2.GetString(27341), GetType(Integer))
        _quotationTable.Columns.Add(StringTable2.GetString(121696), GetType(String))
        _quotationTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
        _quotationTable.Columns.Add(StringTable2.GetString(121719), GetType(DateTime))
        _quotationTable.Columns.Add(StringTable2.GetString(27452), GetType(DateTime))
        _quotationTable.Columns.Add(StringTable2.GetString(183666), GetType(String))
        _quotationTable.Columns.Add(StringTable2.GetString(27584), GetType(Double))

        ' The connection is opened only when its state matches the stored value; otherwise the
        ' existing connection is reused as it is.
        If DatabaseModule.Connection.State = ResourceReader.ReadInt32(107100) Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        RowCount = ResourceReader.ReadInt32(107104)
        ' RowCount is updated for every row read, whether or not the row is added, and ends up in
        ' the count label.
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                _quotationTable.Rows.Add(DatabaseModule.Reader(StringTable2.GetString(205762)), DatabaseModule.Reader(StringTable2.GetString(27341)), DatabaseModule.Reader(StringTable2.GetString(121696)), DatabaseModule.Reader(StringTable2.GetString(27406)), DatabaseModule.Reader(StringTable2.GetString(121719)), DatabaseModule.Reader(StringTable2.GetString(27452)), DatabaseModule.Reader(StringTable2.GetString(183666)), DatabaseModule.Reader(StringTable2.GetString(27584)))
            End If
            RowCount += ResourceReader.ReadInt32(107144)
        End While
        Finally
        ' The Finally block closes the shared reader and disposes the command even when adding a
        ' row throws, for example when a value does not convert to its column type.
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try

        Me.txtSearch.Text = ""
        Me.txtSearch.Focus()
        Me.lblCount.Text = StringTable2.GetString(29531) & RowCount & StringTable2.GetString(29550)
        ' lblInfo is moved after lblCount's text changes, so it stays to the right of the count
        ' label's new width.
        Me.lblInfo.Left = Me.lblCount.Left + Me.lblCount.Width + ResourceReader.ReadInt32(107148)

        View = Me.gvQuotations
        View.OptionsBehavior.Editable = ResourceReader.ReadInt32(107152) <> 0
        Me.btnEdit.Enabled = ResourceReader.ReadInt32(107156) <> 0
        Me.btnDelete.Enabled = ResourceReader.ReadInt32(107160) <> 0
        Return _quotationTable
    End Function

    Private Sub EditQuotation(sender As Object, e As EventArgs) Handles ButtonItem3.Click
        Dim QuotationID As Long
        ' Nothing happens when the grid's row count equals the stored value.
        If Not (TryCast(Me.gcQuotations.MainView, GridView).RowCount = ResourceReader.ReadInt32(107164)) Then
            QuotationID = CLng(Me.gvQuotations.GetRowCellValue(Me.gvQuotations.FocusedRowHandle, Me.gvQuotations.Columns(StringTable2.GetString(205762))))
            If IsNothing(QuotationID) Or (If(QuotationID > ResourceReader.ReadInt32(107168), 1, 0) = ResourceReader.ReadInt32(107172)) Then
                Return
            End If
            If AppFlags.IsQuietMode Then
                DatabaseModule.SqlText = StringTable2.GetString(226136)
                ' In quiet mode, editing stops with a message box whenever the record count for
                ' that query is above the stored limit.
                If _database.GetRecordCount(DatabaseModule.SqlText) > ResourceReader.ReadInt32(107176) Then
                    MessageBox.Show(StringTable2.GetString(73233), StringTable2.GetString(9311), CType(ResourceReader.ReadInt32(107180), MessageBoxButtons), CType(ResourceReader.ReadInt32(107184), MessageBoxIcon))
                    Return
                End If
            End If
            ' These flags are set before ShowQuotationDetail is called, so they are already in
            ' place when it runs.
            DatabaseModule.IsDataLoaded = ResourceReader.ReadInt32(107188) <> 0
            AppFlags.IsEditing = ResourceReader.ReadInt32(107192) <> 0
            DatabaseModule.IsRowChanged = ResourceReader.ReadInt32(107196) <> 0
            ShowQuotationDetail()
        End If
    End Sub
End Class
