' Loads stock rows for the current record ID and the DatabaseModule date range into a typed
' DataTable, binds them to the grid and exports the grid to a spreadsheet file. The SQL text,
' command and reader live in shared DatabaseModule fields, so each query overwrites the previous
' one. StartTime, EndTime and RecordStore.Defaults.CurrentId must be set before BuildStockTable
' runs.
Imports System.Data.SqlClient
Imports Support

Partial Public Class frmStockMain
    Inherits Form

    ''' <summary>
    ''' Builds the table, keeps it in _stockTable and returns it. Any earlier table is replaced, not
    ''' merged.
    ''' </summary>
    Private Function BuildStockTable(Optional ByVal flag As Byte = 0) As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(267925)
        Dim count As Long
        ' Flags 0 and 1 add the same ID and date-range filter and differ only in the closing
        ' fragment. Any other flag leaves the base query with no filter.
        Select Case flag
            Case 0
                ' The ID and formatted dates are concatenated directly into the SQL text.
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(268723) & RecordStore.Defaults.CurrentId & StringTable2.GetString(246815) & FormatDate(DatabaseModule.StartTime) & StringTable2.GetString(29784) & FormatDate(DatabaseModule.EndTime) & StringTable2.GetString(251020)
            Case 1
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(268723) & RecordStore.Defaults.CurrentId & StringTable2.GetString(246815) & FormatDate(DatabaseModule.StartTime) & StringTable2.GetString(29784) & FormatDate(DatabaseModule.EndTime) & StringTable2.GetString(268790)
        End Select
        ' The Rows.Add call below passes reader fields in this same column order. Adding or
        ' reordering a column needs a matching change there.
        _stockTable = New DataTable()
        _stockTable.Columns.Add(StringTable2.GetString(241398), GetType(Integer))
        _stockTable.Columns.Add(StringTable2.GetString(27341), GetType(Integer))
        _stockTable.Columns.Add(StringTable2.GetString(235996), GetType(Date))
        _stockTable.Columns.Add(StringTable2.GetString(235954), GetType(String))
        _stockTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
        _stockTable.Columns.Add(StringTable2.GetString(32563), GetType(String))
        _stockTable.Columns.Add(StringTable2.GetString(32635), GetType(String))
        _stockTable.Columns.Add(StringTable2.GetString(32664), GetType(Double))
        _stockTable.Columns.Add(StringTable2.GetString(32714), GetType(Double))
        _stockTable.Columns.Add(StringTable2.GetString(134567), GetType(Double))
        ' The connection is opened only when its state equals a stored value. It is left open
        ' afterwards for later calls.
        If DatabaseModule.Connection.State = ResourceReader.ReadInt32(136880) Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        ' The count starts from one stored value and grows by another on every Read, whether or
        ' not a row is added.
        count = ResourceReader.ReadInt32(136884)
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                _stockTable.Rows.Add(DatabaseModule.Reader(StringTable2.GetString(241398)), DatabaseModule.Reader(StringTable2.GetString(27341)), DatabaseModule.Reader(StringTable2.GetString(235996)), DatabaseModule.Reader(StringTable2.GetString(235954)), DatabaseModule.Reader(StringTable2.GetString(27406)), DatabaseModule.Reader(StringTable2.GetString(32563)), DatabaseModule.Reader(StringTable2.GetString(32635)), DatabaseModule.Reader(StringTable2.GetString(32664)), DatabaseModule.Reader(StringTable2.GetString(32714)), DatabaseModule.Reader(StringTable2.GetString(134567)))
            End If
            count = count + ResourceReader.ReadInt32(136932)
        End While
        Finally
        ' Closes the reader and disposes the command even when adding a row throws, for example on
        ' a value that does not fit a typed column.
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try
        txtSearch.Text = ""
        txtSearch.Focus()
        ' The status text wraps the count between two fixed strings.
        lblStatus.Text = StringTable2.GetString(29531) & count & StringTable2.GetString(29550)
        Return _stockTable
    End Function

    Private Sub OnRefreshClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bni_Filter.Click
        ' The options dialog is shown modally first. The reload is skipped when IsInitialized
        ' equals a stored flag.
        ReportContext.ActiveDocument.OptionsDialog.ShowDialog()
        If DatabaseModule.IsInitialized = CBool(ResourceReader.ReadInt32(136936)) Then Exit Sub
        DxGrid1.DataSource = BuildStockTable(CByte(ResourceReader.ReadInt32(136940)))
        ' Column setup runs only after the new table is bound.
        InitializeGridColumns()
        Me.Refresh()
    End Sub

    Private Sub OnExportClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles bni_Export.Click
        Dim saveDlg As SaveFileDialog
        ' Nothing is exported when the grid row count equals a stored value.
        If GridView1.RowCount = ResourceReader.ReadInt32(136944) Then Exit Sub
        saveDlg = New SaveFileDialog()
        ' The button stays disabled during export and is re-enabled in the Finally block whatever
        ' the outcome.
        BtnExportToExcel.Enabled = CBool(ResourceReader.ReadInt32(136948))
        Try
        With saveDlg
            ' The offered file types depend on whether the row count is below a stored threshold.
            If GridView1.RowCount < ResourceReader.ReadInt32(136952) Then
                .Filter = StringTable2.GetString(33764)
            Else
                .Filter = StringTable2.GetString(33835)
            End If
            .Title = StringTable2.GetString(33872)
            .DefaultExt = StringTable2.GetString(33909)
            .FileName = StringDateHelpers.NormalizeText(GetReportName())
            .RestoreDirectory = CBool(ResourceReader.ReadInt32(136956))
        End With
        If saveDlg.ShowDialog() = ResourceReader.ReadInt32(136960) Then
            ' The format is chosen from the trailing characters of the chosen name. Any name not
            ' matching the fixed suffix is written as XLSX.
            If Strings.Right(saveDlg.FileName, ResourceReader.ReadInt32(136964)) = StringTable2.GetString(33918) Then
                DxGrid1.ExportToXls(saveDlg.FileName)
            Else
                DxGrid1.ExportToXlsx(saveDlg.FileName)
            End If
            ' Opens the saved file with its associated program. Using disposes the returned
            ' Process object.
            Using Process.Start(saveDlg.FileName)
            End Using
        End If
        Finally
            BtnExportToExcel.Enabled = CBool(ResourceReader.ReadInt32(136976))
        End Try
    End Sub
End Class
