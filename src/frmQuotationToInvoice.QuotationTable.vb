Imports System.Data.SqlClient
Imports Support

Partial Public Class frmQuotationToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each call puts its query in the shared DatabaseModule.SqlText, runs it, and returns a new
    ''' table whose eight column names are the fields ConfigureQuotationGrid adds, so the grid
    ''' columns bind to them. When bolOnRowClick is False, only the company condition is added. When
    ''' it is True, lngSelectedQuotationId chooses between a search-text filter and a filter on one
    ''' quotation id.
    ''' </summary>
    Private Function BuildInvoiceTable(Optional bolOnRowClick As Boolean = False, Optional lngSelectedQuotationId As Long = 0) As DataTable
        ' The base WHERE already keeps only quotation transactions of type 3, and every branch
        ' below appends its conditions after these.
        DatabaseModule.SqlText = "SELECT Transactions.TransactionId, Transactions.TransactionDate, Transactions.TransactionNo, Customers.CustomerName, Customers.CompanyName, " &
                 "Customers.Mobile, Transactions.TotalAmount, Transactions.BillingAddress, Transactions.ReceivableAmount " &
                 "FROM Transactions INNER JOIN Customers ON Transactions.CustomerId = Customers.CustomerId WHERE Transactions.TransactionTypeId = 3 AND Transactions.IsQuotation = 1"
        Dim lngRow As Long

        If bolOnRowClick = True Then
            ' When the id matches the stored value, the search box supplies the filter. Any other
            ' id is written into the query as a number.
            If lngSelectedQuotationId = ResourceReader.ReadInt32(108848) Then
                ' The search text is read here, before it is cleared near the end of this
                ' function. Each copy is trimmed and has its single quotes doubled, which is how
                ' SQL writes a quote inside a string literal.
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(224304) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(28728) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(28785) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(28848) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(37719) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(37770) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(37819) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(37880) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(37933) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(37988) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(222541) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(28968) &
                    Trim(txtSearch.Text).Replace("'", "''") & StringTable2.GetString(29031) &
                    RecordStore.Defaults.MasterCompanyId & StringTable2.GetString(229899)
            Else
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(229986) & lngSelectedQuotationId &
                    StringTable2.GetString(38279) & RecordStore.Defaults.MasterCompanyId & StringTable2.GetString(229899)
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(38322) & RecordStore.Defaults.MasterCompanyId & StringTable2.GetString(229899)
        End If

        ' A new table replaces _dataTable on each call. When a row is added, the table converts
        ' ReaderValue's strings to these column types, and a value it cannot convert throws.
        _dataTable = New DataTable()
        _dataTable.Columns.Add(StringTable2.GetString(205762), GetType(Integer))
        _dataTable.Columns.Add(StringTable2.GetString(27341), GetType(Integer))
        _dataTable.Columns.Add(StringTable2.GetString(121696), GetType(String))
        _dataTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
        _dataTable.Columns.Add(StringTable2.GetString(121719), GetType(DateTime))
        _dataTable.Columns.Add(StringTable2.GetString(27452), GetType(DateTime))
        _dataTable.Columns.Add(StringTable2.GetString(183666), GetType(String))
        _dataTable.Columns.Add(StringTable2.GetString(27584), GetType(Double))

        ' The connection is opened only when its state equals the stored value, and it is left
        ' open afterwards for later calls.
        If DatabaseModule.Connection.State = ResourceReader.ReadInt32(108996) Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New System.Data.OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        ' ExecuteReader runs before the Try, so if it throws, there is no reader for the Finally
        ' block to close.
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try

        lngRow = ResourceReader.ReadInt32(109000)
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                ' Text columns use ToString directly, which turns a database null into an empty
                ' string. The others go through ReaderValue and keep DBNull, so the cell stays
                ' empty.
                _dataTable.Rows.Add(New Object() {
                    ReaderValue(StringTable2.GetString(205762)),
                    ReaderValue(StringTable2.GetString(27341)),
                    DatabaseModule.Reader(StringTable2.GetString(121696)).ToString(),
                    DatabaseModule.Reader(StringTable2.GetString(27406)).ToString(),
                    ReaderValue(StringTable2.GetString(121719)),
                    ReaderValue(StringTable2.GetString(27452)),
                    DatabaseModule.Reader(StringTable2.GetString(183666)).ToString(),
                    ReaderValue(StringTable2.GetString(27584))})
            End If
            lngRow = lngRow + ResourceReader.ReadInt32(109040)
        End While

        Finally
            ' This also runs when adding a row throws, so the shared reader never stays open on
            ' the connection.
            DatabaseModule.Reader.Close()
            DatabaseModule.Command.Dispose()
        End Try
        ' After each load the search box is emptied and refocused, because its text has already
        ' gone into the query.
        txtSearch.Text = ""
        txtSearch.Focus()
        lblRecordCount.Text = StringTable2.GetString(29531) & lngRow & StringTable2.GetString(29550)

        Return _dataTable
    End Function

    ''' <summary>
    ''' Reads a column of the shared reader's current row, so it works only while
    ''' BuildInvoiceTable's loop has the reader on a row.
    ''' </summary>
    Private Function ReaderValue(strColumn As String) As Object
        Dim objValue As Object = DatabaseModule.Reader(strColumn)
        If IsDBNull(objValue) Then Return DBNull.Value
        Return objValue.ToString()
    End Function

    ''' <summary>
    ''' When the window is shown with ShowDialog, setting DialogResult closes it and returns Cancel
    ''' to the caller.
    ''' </summary>
    Private Sub CloseForm(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
