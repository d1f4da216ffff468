' Loads invoice rows for the current customer and date range into a DataTable, sets up sum
' summaries on the transactions grid, and opens the invoice detail form inside the main window.
' BuildInvoiceTable builds its query and reads the results through shared DatabaseModule fields
' (SqlText, Command, Reader, Connection), so it leaves those fields set when it returns.
' GroupAllData works on gvTransactions, whose columns must already carry the names used here.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmInvoiceData
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' DocType only changes the closing fragment added to the query; a value other than 0 or 1
    ''' leaves just the base text, with no customer or date filter.
    ''' </summary>
    Private Function BuildInvoiceTable(Optional ByVal DocType As Byte = 0) As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(104304)
        Select Case DocType
            Case 0
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(105727) & RecordStore.Product.CustomerId & StringTable2.GetString(33667) & Me.FormatSqlDate(DatabaseModule.StartTime) & StringTable2.GetString(29784) & Me.FormatSqlDate(DatabaseModule.EndTime) & StringTable2.GetString(34012)
            Case 1
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(105727) & RecordStore.Product.CustomerId & StringTable2.GetString(33667) & Me.FormatSqlDate(DatabaseModule.StartTime) & StringTable2.GetString(29784) & Me.FormatSqlDate(DatabaseModule.EndTime) & StringTable2.GetString(105844)
        End Select
        ' Each call replaces _invoiceTable with a new table. The eight column names are the same
        ' keys read from the reader below, so Rows.Add fills them by position in that order.
        _invoiceTable = New DataTable
        _invoiceTable.Columns.Add(StringTable2.GetString(27322), GetType(Integer))
        _invoiceTable.Columns.Add(StringTable2.GetString(27341), GetType(Integer))
        _invoiceTable.Columns.Add(StringTable2.GetString(17092), GetType(String))
        _invoiceTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
        _invoiceTable.Columns.Add(StringTable2.GetString(17178), GetType(DateTime))
        _invoiceTable.Columns.Add(StringTable2.GetString(27452), GetType(DateTime))
        _invoiceTable.Columns.Add(StringTable2.GetString(55459), GetType(Boolean))
        _invoiceTable.Columns.Add(StringTable2.GetString(27584), GetType(Double))
        ' The shared connection is opened only when closed and is left open afterwards.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Dim RecordCount As Long
        Try
        RecordCount = 0
        Do While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                _invoiceTable.Rows.Add(DatabaseModule.Reader(StringTable2.GetString(27322)), DatabaseModule.Reader(StringTable2.GetString(27341)), DatabaseModule.Reader(StringTable2.GetString(17092)), DatabaseModule.Reader(StringTable2.GetString(27406)), DatabaseModule.Reader(StringTable2.GetString(17178)), DatabaseModule.Reader(StringTable2.GetString(27452)), DatabaseModule.Reader(StringTable2.GetString(55459)), DatabaseModule.Reader(StringTable2.GetString(27584)))
            End If
            ' RecordCount counts every row returned by Read, so it matches the number of rows
            ' added.
            RecordCount += 1
        Loop
        Finally
        ' Runs even if a row fails to convert, so the shared connection is not left holding an
        ' open reader.
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try
        txtSearch.Text = ""
        txtSearch.Focus()
        ' The count sits between two fixed strings; for example, 12 rows gives prefix & "12" &
        ' suffix.
        lblRecordCount.Text = StringTable2.GetString(29531) & CStr(RecordCount) & StringTable2.GetString(29550)
        Return _invoiceTable
    End Function

    Public Sub GroupAllData()
        gvTransactions.RefreshData()
        ' Clearing first keeps repeated calls from adding duplicate group summary items.
        gvTransactions.GroupSummary.Clear()
        gvTransactions.OptionsView.ShowFooter = True
        gvTransactions.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Dim QuantityColumn As New DevExpress.XtraGrid.Columns.GridColumn
        QuantityColumn = gvTransactions.Columns(StringTable2.GetString(27584))
        QuantityColumn.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        ' N0 shows a whole number with group separators, so 1234.6 shows as "Total of 1,235".
        QuantityColumn.SummaryItem.DisplayFormat = "Total of {0:N0}"
        gvTransactions.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, StringTable2.GetString(27584))
        Dim AmountGridColumn As New DevExpress.XtraGrid.Columns.GridColumn
        AmountGridColumn = gvTransactions.Columns(StringTable2.GetString(17092))
        AmountGridColumn.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        ' C2 uses the current culture's currency format with two decimals.
        AmountGridColumn.SummaryItem.DisplayFormat = "Total of {0:C2}"
        gvTransactions.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, StringTable2.GetString(17092))
    End Sub

    Private Sub CloseForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Dispose()
    End Sub

    Private Sub OnDetailButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemSelect.Click
        Me.OnCheckInvoiceClick(sender, e)
    End Sub

    Private Sub OpenInvoiceDetail()
        ' A form already open is only made visible again. The MDI parent, docking and z-order are
        ' set only on the first opening.
        If Application.OpenForms.OfType(Of frmInvoiceDetail)().Any() Then
            With My.Forms.frmInvoiceDetail
                .Visible = True
            End With
        Else
            With My.Forms.frmInvoiceDetail
                .MdiParent = My.Forms.frmMain
                .Visible = True
                .Dock = DockStyle.Fill
                .BringToFront()
            End With
        End If
    End Sub

    Private Sub NoOpHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

End Class
