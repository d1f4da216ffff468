' Loads one company's invoices for a date range from an OLE DB connection into a typed DataTable,
' and sets up sum totals on the invoice grid. LoadInvoiceTable builds its query in the shared
' DatabaseModule.SqlText. It runs the query through the shared Connection, Command and Reader,
' fills the form field _invoiceTable, updates the record-count labels and resets the search box
' and check boxes. GroupAllData runs from the show-all button; it drops any grouping and adds sums
' over the NETAMT and TAXAMT columns, so the grid must already hold columns with those field
' names.
Imports System.Data.OleDb
Imports Support

Partial Class frmInvoiceMain
    Inherits System.Windows.Forms.Form

    Private Function LoadInvoiceTable(Optional ByVal mode As Byte = 0) As DataTable
        ' The query starts from a fixed fragment, and mode then appends the company code and the
        ' StartTime to EndTime bounds. Modes 0 and 1 differ only in the closing fragment, and any
        ' other mode leaves just the base fragment.
        DatabaseModule.SqlText = StringTable2.GetString(132900)
        Dim recordCount As Long
        Select Case mode
            Case 0
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(105727) & CStr(RecordStore.Product.CompanyCode) & StringTable2.GetString(33667) & ToSqlDate(DatabaseModule.StartTime) & StringTable2.GetString(29784) & ToSqlDate(DatabaseModule.EndTime) & StringTable2.GetString(134336)
            Case 1
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(105727) & CStr(RecordStore.Product.CompanyCode) & StringTable2.GetString(33667) & ToSqlDate(DatabaseModule.StartTime) & StringTable2.GetString(29784) & ToSqlDate(DatabaseModule.EndTime) & StringTable2.GetString(134417)
        End Select

        Try
            ' A new table is built on each call, replacing the field's previous one. These nine
            ' columns must match, in name and order, the values read for each row below.
            _invoiceTable = New DataTable
            _invoiceTable.Columns.Add(StringTable2.GetString(27322), GetType(Integer))
            _invoiceTable.Columns.Add(StringTable2.GetString(27341), GetType(Integer))
            _invoiceTable.Columns.Add(StringTable2.GetString(17092), GetType(String))
            _invoiceTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
            _invoiceTable.Columns.Add(StringTable2.GetString(17178), GetType(DateTime))
            _invoiceTable.Columns.Add(StringTable2.GetString(27452), GetType(DateTime))
            _invoiceTable.Columns.Add(StringTable2.GetString(55459), GetType(Boolean))
            _invoiceTable.Columns.Add(StringTable2.GetString(11681), GetType(String))
            _invoiceTable.Columns.Add(StringTable2.GetString(27584), GetType(Double))
            ' The connection is opened only when its state equals the stored value; otherwise it
            ' is used as it stands.
            If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(76288) Then
                DatabaseModule.Connection.Open()
            End If
            DatabaseModule.Command = New OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
            DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
            ' This Finally closes the reader and disposes the command even if reading a row
            ' throws. An exception before this point, such as from ExecuteReader, skips it and
            ' goes straight to the outer Catch.
            Try
            ' The count starts from a stored value and grows by a stored step on every Read that
            ' returns a row.
            recordCount = ResourceReader.ReadInt32(76292)
            While DatabaseModule.Reader.Read()
                If DatabaseModule.Reader.HasRows Then
                    _invoiceTable.Rows.Add(New Object() {DatabaseModule.Reader(StringTable2.GetString(27322)), DatabaseModule.Reader(StringTable2.GetString(27341)), DatabaseModule.Reader(StringTable2.GetString(17092)), DatabaseModule.Reader(StringTable2.GetString(27406)), DatabaseModule.Reader(StringTable2.GetString(17178)), DatabaseModule.Reader(StringTable2.GetString(27452)), DatabaseModule.Reader(StringTable2.GetString(55459)), DatabaseModule.Reader(StringTable2.GetString(11681)), DatabaseModule.Reader(StringTable2.GetString(27584))})
                End If
                recordCount += ResourceReader.ReadInt32(76336)
            End While
            lblRecordCount.Text = StringTable2.GetString(29531) & CStr(recordCount) & StringTable2.GetString(29550)
            ' The unit label is placed after the count label plus a stored gap, so it moves with
            ' the count's width as the number of digits changes.
            lblRecordUnit.Left = lblRecordCount.Left + lblRecordCount.Width + ResourceReader.ReadInt32(76340)
            Finally
            DatabaseModule.Reader.Close()
            DatabaseModule.Command.Dispose()
            End Try
        Catch ex As Exception
            ' On failure the user sees the message, and the method still returns _invoiceTable,
            ' which may be empty or partly filled. The reset steps below run either way.
            MessageBox.Show(ex.Message, StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(76344), MessageBoxButtons), CType(ResourceReader.ReadInt32(76348), MessageBoxIcon))
        End Try
        txtSearch.Text = ""
        txtSearch.Focus()
        GridView21.OptionsBehavior.Editable = ResourceReader.ReadInt32(76352) <> 0
        chk1.Checked = ResourceReader.ReadInt32(76356) <> 0
        chk2.Checked = ResourceReader.ReadInt32(76360) <> 0
        Return _invoiceTable
    End Function

    Sub GroupAllData() Handles btnItemShowAll.Click
        ' Grouping and group summaries are cleared first so that repeated clicks do not stack
        ' duplicate summary items.
        GridView21.ClearGrouping()
        GridView21.GroupSummary.Clear()
        GridView21.OptionsView.ShowFooter = ResourceReader.ReadInt32(76364) <> 0
        GridView21.OptionsView.GroupFooterShowMode = CType(ResourceReader.ReadInt32(76368), DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode)

        'Net Amt
        Dim gc As New DevExpress.XtraGrid.Columns.GridColumn
        ' The column is found by field name and gets a footer sum in format n2, so 1234.5 shows as
        ' 1,234.50 under a culture using those separators. The GroupSummary entry adds the same
        ' sum to each group row.
        gc = GridView21.Columns.ColumnByFieldName("NETAMT")
        gc.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        gc.SummaryItem.DisplayFormat = "{0:n2}"
        GridView21.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "NETAMT")

        'VAT Amount
        gc = New DevExpress.XtraGrid.Columns.GridColumn
        ' This is the same setup as NETAMT, applied to the TAXAMT column.
        gc = GridView21.Columns.ColumnByFieldName("TAXAMT")
        gc.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        gc.SummaryItem.DisplayFormat = "{0:n2}"
        GridView21.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "TAXAMT")
    End Sub
End Class
