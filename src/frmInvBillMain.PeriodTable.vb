' Builds the invoice list for the current branch and the DatabaseModule start-to-end time range.
' It appends filter fragments from StringTable2 to a base query and runs it on the shared OleDb
' connection, copying nine named columns of each row into a fresh DataTable. SqlText, Command and
' Reader live in DatabaseModule and are overwritten on each call. It then resets the search box,
' shows the row count, and sets grid editing and printing from ConstantTable flags.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports Support

Partial Public Class frmInvBillMain
    Inherits Form

#Region "Show"
    'قائمة بكل البونات
    Private Function BuildInvoiceTable(Optional ByVal mode As Byte = 0) As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(96553)
        Dim count As Long

        ' Modes 0 and 1 add the same branch and date filter and differ only in the closing
        ' fragment; any other mode runs the base query unfiltered.
        Select Case mode
            Case 0
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(98499) & RecordStore.Defaults.BranchId & StringTable2.GetString(98616) & FormatSqlDate(DatabaseModule.StartTime) & StringTable2.GetString(29784) & FormatSqlDate(DatabaseModule.EndTime) & StringTable2.GetString(98713)
            Case 1
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(98499) & RecordStore.Defaults.BranchId & StringTable2.GetString(98616) & FormatSqlDate(DatabaseModule.StartTime) & StringTable2.GetString(29784) & FormatSqlDate(DatabaseModule.EndTime) & StringTable2.GetString(98849)
        End Select

        ' Each call replaces _invoiceTable, so callers holding the old table keep its old rows.
        _invoiceTable = New DataTable()

        _invoiceTable.Columns.Add(StringTable2.GetString(96471), GetType(Integer))
        _invoiceTable.Columns.Add(StringTable2.GetString(87760), GetType(String))
        _invoiceTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
        _invoiceTable.Columns.Add(StringTable2.GetString(87861), GetType(DateTime))
        _invoiceTable.Columns.Add(StringTable2.GetString(87884), GetType(DateTime))
        _invoiceTable.Columns.Add(StringTable2.GetString(55459), GetType(Boolean))
        _invoiceTable.Columns.Add(StringTable2.GetString(27584), GetType(Double))
        _invoiceTable.Columns.Add(StringTable2.GetString(85260), GetType(Double))
        _invoiceTable.Columns.Add(StringTable2.GetString(85296), GetType(Double))

        ' The connection is opened only when closed and is left open afterwards.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        count = 0
        While DatabaseModule.Reader.Read()
            ' HasRows is true whenever Read succeeded, so every read row is added.
            If DatabaseModule.Reader.HasRows Then
                _invoiceTable.Rows.Add(New Object() {DatabaseModule.Reader(StringTable2.GetString(96471)), DatabaseModule.Reader(StringTable2.GetString(87760)), DatabaseModule.Reader(StringTable2.GetString(27406)), DatabaseModule.Reader(StringTable2.GetString(87861)), DatabaseModule.Reader(StringTable2.GetString(87884)), DatabaseModule.Reader(StringTable2.GetString(55459)), DatabaseModule.Reader(StringTable2.GetString(27584)), DatabaseModule.Reader(StringTable2.GetString(85260)), DatabaseModule.Reader(StringTable2.GetString(85296))})
            End If
            ' Counts rows read: three rows give count 3 in lblCount.
            count += 1
        End While
        Finally
        ' Runs even if adding a row throws, so the reader never stays open.
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try

        txtSearch.Text = ""
        txtSearch.Focus()

        lblCount.Text = StringTable2.GetString(29531) & count & StringTable2.GetString(29550)

        ' Any nonzero configured value turns the option on, zero turns it off.
        gvInvoices.OptionsBehavior.Editable = ConstantTable.ReadInt32(53016) <> 0
        btnPrint.Enabled = ConstantTable.ReadInt32(53020) <> 0

        Return _invoiceTable
    End Function
#End Region

End Class
