' Loads the billing form's invoice list. It builds a query in the shared DatabaseModule.SqlText,
' runs it on the shared connection, and copies each row into a new nine-column DataTable kept in
' _invoiceTable. The arguments pick one of three query forms: a text search taken from the search
' box, one invoice by ID, or all invoices for the current company. After loading, it clears the
' search box, shows the row count and sets whether the grid and the edit button are enabled.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmInvBillMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When bNew is False, lInvID is ignored. When bNew is True, an lInvID of 0 means search by the
    ''' box text, and any other value selects that invoice; for example, (True, 42) adds the company
    ''' filter and then 42.
    ''' </summary>
    Private Function BuildInvoiceTable(Optional ByVal bNew As Boolean = False, Optional ByVal lInvID As Long = 0) As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(96553)
        Dim nCount As Long
        If bNew Then
            If lInvID = 0 Then
                ' Single quotes are doubled so the text stays inside the quoted fragments around
                ' it, so O'Brien becomes O''Brien; the same value is inserted twelve times below.
                Dim sSearch As String = Replace(Trim(txtSearch.Text), "'", "''")
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(98005) & sSearch &
                    StringTable2.GetString(28728) & sSearch &
                    StringTable2.GetString(28785) & sSearch &
                    StringTable2.GetString(28848) & sSearch &
                    StringTable2.GetString(37719) & sSearch &
                    StringTable2.GetString(37770) & sSearch &
                    StringTable2.GetString(37819) & sSearch &
                    StringTable2.GetString(37880) & sSearch &
                    StringTable2.GetString(37933) & sSearch &
                    StringTable2.GetString(37988) & sSearch &
                    StringTable2.GetString(98064) & sSearch &
                    StringTable2.GetString(28968) & sSearch &
                    StringTable2.GetString(98123) & RecordStore.Product.CompanyId &
                    StringTable2.GetString(98244)
            Else
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(98335) & RecordStore.Product.CompanyId &
                    StringTable2.GetString(98456) & lInvID & StringTable2.GetString(98244)
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(98335) & RecordStore.Product.CompanyId & StringTable2.GetString(98244)
        End If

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

        ' The connection is opened only if it is closed, and it is left open afterwards.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        ' The reader and command are shared module fields, so the Finally block releases them even
        ' if reading or adding a row throws.
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        nCount = 0
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                Dim rows As DataRowCollection = _invoiceTable.Rows
                rows.Add(New Object() {
                    DatabaseModule.Reader(StringTable2.GetString(96471)),
                    DatabaseModule.Reader(StringTable2.GetString(87760)),
                    DatabaseModule.Reader(StringTable2.GetString(27406)),
                    DatabaseModule.Reader(StringTable2.GetString(87861)),
                    DatabaseModule.Reader(StringTable2.GetString(87884)),
                    DatabaseModule.Reader(StringTable2.GetString(55459)),
                    DatabaseModule.Reader(StringTable2.GetString(27584)),
                    DatabaseModule.Reader(StringTable2.GetString(85260)),
                    DatabaseModule.Reader(StringTable2.GetString(85296))})
            End If
            ' This counts every successful Read, so it matches the number of rows added to the
            ' table.
            nCount += 1
        End While
        Finally
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try

        ' The search text has already been copied into SqlText, so clearing the box here does not
        ' affect the results.
        txtSearch.Text = ""
        txtSearch.Focus()
        lblCount.Text = StringTable2.GetString(29531) & nCount & StringTable2.GetString(29550)
        ' Each control is enabled only when its ReadInt32 value is nonzero.
        grdInvoice.Parent.Enabled = ResourceReader.ReadInt32(52884) <> 0
        btnEdit.Enabled = ResourceReader.ReadInt32(52888) <> 0
        Return _invoiceTable
    End Function

End Class
