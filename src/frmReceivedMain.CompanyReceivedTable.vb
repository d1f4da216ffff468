' Loads one company's received records for the StartTime to EndTime range into a new typed
' DataTable held in _receivedTable, and sets up grouped totals on grdViewTotal. LoadReceivedData
' builds the query text, fills the table and updates the record-count label. It then resets the
' search box and the edit controls. GroupAllData looks up grid columns by the same names used for
' the table's columns, so it assumes the grid already has those columns.
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmReceivedMain
    Inherits System.Windows.Forms.Form

    Private Function LoadReceivedData(Optional ByVal mode As Byte = 0) As DataTable
        SqlText = StringTable2.GetString(245234)
        Dim count As Long

        ' Modes 0 and 1 share the company and date filters and differ only in the final fragment
        ' appended; any other mode leaves the query as the base text alone.
        Select Case mode
            Case 0
                SqlText = SqlText & StringTable2.GetString(246696) & CStr(RecordStore.Product.CompanyId) & StringTable2.GetString(246815) & StringDateHelpers.FormatDateLong(StartTime) & StringTable2.GetString(29784) & StringDateHelpers.FormatDateLong(EndTime) & StringTable2.GetString(246916)
            Case 1
                SqlText = SqlText & StringTable2.GetString(246696) & CStr(RecordStore.Product.CompanyId) & StringTable2.GetString(246815) & StringDateHelpers.FormatDateLong(StartTime) & StringTable2.GetString(29784) & StringDateHelpers.FormatDateLong(EndTime) & StringTable2.GetString(247001)
        End Select

        Try
            ' A new table is built on every call, so rows from an earlier load are dropped rather
            ' than merged; the nine columns are typed to match the reader fields copied below, in
            ' the same order.
            _receivedTable = New DataTable
            _receivedTable.Columns.Add(StringTable2.GetString(241398), GetType(Integer))
            _receivedTable.Columns.Add(StringTable2.GetString(27341), GetType(Integer))
            _receivedTable.Columns.Add(StringTable2.GetString(235954), GetType(String))
            _receivedTable.Columns.Add(StringTable2.GetString(232424), GetType(String))
            _receivedTable.Columns.Add(StringTable2.GetString(235996), GetType(DateTime))
            _receivedTable.Columns.Add(StringTable2.GetString(27452), GetType(DateTime))
            _receivedTable.Columns.Add(StringTable2.GetString(55459), GetType(Boolean))
            _receivedTable.Columns.Add(StringTable2.GetString(11681), GetType(String))
            _receivedTable.Columns.Add(StringTable2.GetString(27584), GetType(Double))

            ' The shared connection is opened only when it is closed, and it is left open
            ' afterwards for later calls.
            If Connection.State = ConnectionState.Closed Then
                Connection.Open()
            End If
            Command = New OleDb.OleDbCommand(SqlText, Connection)
            Reader = Command.ExecuteReader()
            count = 0
            While Reader.Read()
                If Reader.HasRows Then
                    _receivedTable.Rows.Add(New Object() {Reader(StringTable2.GetString(241398)), _
                                                          Reader(StringTable2.GetString(27341)), _
                                                          Reader(StringTable2.GetString(235954)), _
                                                          Reader(StringTable2.GetString(232424)), _
                                                          Reader(StringTable2.GetString(235996)), _
                                                          Reader(StringTable2.GetString(27452)), _
                                                          Reader(StringTable2.GetString(55459)), _
                                                          Reader(StringTable2.GetString(11681)), _
                                                          Reader(StringTable2.GetString(27584))})
                End If
                ' count tallies every row read, so three rows read give the label a count of 3.
                count = count + 1
            End While

            lblCount.Text = StringTable2.GetString(29531) & count & StringTable2.GetString(29550)
            ' Places lblRecords 6 pixels past the right edge of lblCount, so it follows the count
            ' text whatever its width.
            lblRecords.Left = lblCount.Left + lblCount.Width + 6
        Catch ex As Exception
            ' On any failure the error message is shown and the method still returns
            ' _receivedTable, which may hold only the rows added before the failure.
            MessageBox.Show(ex.Message, StringTable2.GetString(3688), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Reader and Command are shared fields, so they are released here whether or not the
            ' read succeeded.
            If Reader IsNot Nothing Then Reader.Close()
            If Command IsNot Nothing Then Command.Dispose()
        End Try

        ' These resets run after every load, successful or not: the search is cleared, the grid is
        ' made read-only, and edit and delete stay disabled until something re-enables them.
        txtSearch.Text = ""
        txtSearch.Focus()
        grdViewTotal.OptionsBehavior.Editable = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False
        Return _receivedTable
    End Function


    Public Sub GroupAllData()
        grdViewTotal.ExpandAllGroups()
        ' Clearing first keeps repeated calls from stacking duplicate group summaries.
        grdViewTotal.GroupSummary.Clear()
        grdViewTotal.OptionsView.ShowGroupedColumns = False
        grdViewTotal.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways

        Dim colAmount As New GridColumn
        colAmount = grdViewTotal.Columns(StringTable2.GetString(27584))
        ' The amount column gets a Sum both in the column footer and in each group footer.
        colAmount.SummaryItem.SummaryType = SummaryItemType.Sum
        colAmount.SummaryItem.DisplayFormat = StringTable2.GetString(31518)
        grdViewTotal.GroupSummary.Add(SummaryItemType.Sum, StringTable2.GetString(27584))

        Dim colNumber As New GridColumn
        colNumber = grdViewTotal.Columns(StringTable2.GetString(235954))
        ' The same pattern gives a Count of rows in the column footer and in each group.
        colNumber.SummaryItem.SummaryType = SummaryItemType.Count
        colNumber.SummaryItem.DisplayFormat = StringTable2.GetString(31559)
        grdViewTotal.GroupSummary.Add(SummaryItemType.Count, StringTable2.GetString(235954))
    End Sub

End Class
