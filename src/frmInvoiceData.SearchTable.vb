' Loads invoices of the default invoice document type from the shared database connection into a
' typed DataTable for the invoice grid. The SQL is built in DatabaseModule.SqlText, filtered by
' the two optional arguments, and read through DatabaseModule.Command and Reader. Eight columns
' per row are copied into _invoiceTable. Afterwards the search box is cleared and focused, and the
' label shows the row count.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository
Imports Support

Partial Public Class frmInvoiceData
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Replaces the _invoiceTable field on each call and also returns it. bIsOnOpen with a zero ID
    ''' runs a text search, bIsOnOpen with a nonzero ID filters by fiscal period, and otherwise
    ''' every invoice of the document type is loaded.
    ''' </summary>
    Private Function BuildInvoiceGridData(
                Optional ByVal bIsOnOpen As Boolean = False,
                Optional ByVal lAutoFocusIDNumber As Long = 0) As DataTable
        DatabaseModule.SqlText = "SELECT TBLINVOICES.ID,Barcode,TBLBUSINESSPARTNER.CreditLimit,PaymentTermDays  ,InvoiceNumber,TAXDOCUMENTS.DocumentDescription AS Document,CURRENCIES.CurrencyShortName AS Curr,ClientName AS Customer,VoidReference, InvoiceDate AS 'Issue Date',DueDate AS 'Due Date',InvoiceTotal AS 'Amount',CurrentSums AS 'Total',TBLINVOICES.BusinessPartnerID,FiscalPeriodID,IsClosed , IsVoid FROM [TBLINVOICES] LEFT OUTER JOIN [CURRENCIES] ON [CURRENCIES].[ID]=[TBLINVOICES].[CurrencyID]  LEFT OUTER JOIN [TAXDOCUMENTS] ON [TAXDOCUMENTS].[ID]=[TBLINVOICES].[DocumentTypeID]  LEFT OUTER JOIN [TBLBUSINESSPARTNER] ON [TBLBUSINESSPARTNER].[ID]=[TBLINVOICES].[BusinessPartnerID]"
        Dim recordCount As Long
        If bIsOnOpen Then
            If lAutoFocusIDNumber = 0 Then
                ' Every LIKE uses the one @Search value, which is the trimmed text plus a trailing
                ' %, so matching is by prefix: " INV1 " becomes "INV1%".
                DatabaseModule.SqlText = DatabaseModule.SqlText & " where ([InvoiceNumber] LIKE @Search OR VoidReference LIKE @Search OR Barcode LIKE @Search OR ClientName LIKE @Search OR CompanyName LIKE @Search OR InvoiceDate LIKE @Search OR DueDate LIKE @Search OR InvoiceTotal LIKE @Search OR CurrentSums LIKE @Search OR CurrencyShortName LIKE @Search OR DocumentDescription LIKE @Search) AND DocTypeID='" & RecordStore.Defaults.gINVOICE & "'"
            Else
                ' The lAutoFocusIDNumber value is compared with FiscalPeriodID here.
                DatabaseModule.SqlText = DatabaseModule.SqlText & " where DocTypeID='" & RecordStore.Defaults.gINVOICE & "' and FiscalPeriodID='" & lAutoFocusIDNumber & "'"
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & " where DocTypeID='" & RecordStore.Defaults.gINVOICE & "'"
        End If

        ' Only these eight columns reach the grid, although the query also selects Barcode,
        ' CreditLimit and Curr.
        _invoiceTable = New DataTable()
        _invoiceTable.Columns.Add("ID", GetType(Integer))
        _invoiceTable.Columns.Add("BusinessPartnerID", GetType(Integer))
        _invoiceTable.Columns.Add("InvoiceNumber", GetType(String))
        _invoiceTable.Columns.Add("Customer", GetType(String))
        _invoiceTable.Columns.Add("Issue Date", GetType(DateTime))
        _invoiceTable.Columns.Add("Due Date", GetType(DateTime))
        _invoiceTable.Columns.Add("IsVoid", GetType(Boolean))
        _invoiceTable.Columns.Add("Amount", GetType(Double))

        ' The shared connection is opened only when closed and is left open afterwards.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        ' Only the text-search SQL contains @Search, so the parameter is added in that case alone.
        If bIsOnOpen AndAlso lAutoFocusIDNumber = 0 Then
            DatabaseModule.Command.Parameters.AddWithValue("@Search", Trim(txtSearch.Text) & "%")
        End If
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        recordCount = 0
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                _invoiceTable.Rows.Add(New Object() {
                    DatabaseModule.Reader("ID"),
                    DatabaseModule.Reader("BusinessPartnerID"),
                    DatabaseModule.Reader("InvoiceNumber"),
                    DatabaseModule.Reader("Customer"),
                    DatabaseModule.Reader("Issue Date"),
                    DatabaseModule.Reader("Due Date"),
                    DatabaseModule.Reader("IsVoid"),
                    DatabaseModule.Reader("Amount")})
            End If
            ' Counts every row read, which is the total shown in the label.
            recordCount = recordCount + 1
        End While
        Finally
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try
        ' The search text has already been bound to the parameter, so clearing it here does not
        ' change the returned rows.
        txtSearch.Text = ""
        txtSearch.Focus()
        lblRecordCount.Text = "Total: " & recordCount & " record(s)"
        Return _invoiceTable
    End Function

End Class
