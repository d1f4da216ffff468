Imports System.Data.SqlClient
Imports Support

Partial Public Class frmInvoiceMain
    Inherits Form

    ''' <summary>
    ''' The trailing "where 1=1" lets every branch below append its clause starting with "and", with
    ''' no check for whether a WHERE is already present.
    ''' </summary>
    Private Function BuildInvoiceTable(Optional ByVal isParent As Boolean = False, Optional ByVal parentID As Long = 0) As DataTable
        DatabaseModule.SqlText = "select * from (select * from vInvoiceList union all " & _
                                                "select * from vInvoiceListByBatch )vInvoiceList where 1=1"
        Dim recordCount As Long

        If isParent Then
            If parentID = enumBatchType.GroupHead Then
                ' Each single quote in the trimmed search text is doubled, which is how SQL writes
                ' a quote inside a string literal.
                DatabaseModule.SqlText = DatabaseModule.SqlText & "" & txtSearch.Text.Trim.Replace("'", "''") & "" & txtSearch.Text.Trim.Replace("'", "''") & "" & txtSearch.Text.Trim.Replace("'", "''") & "" & CStr(RecordStore.Defaults.BatchType) & "' "
            Else
                ' parentID is written between quotes, so the database compares parentid against
                ' text.
                DatabaseModule.SqlText = DatabaseModule.SqlText & " and batchtype=" & CStr(RecordStore.Defaults.BatchType) & " and parentid='" & CStr(parentID) & "' "
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & " and batchtype=" & CStr(RecordStore.Defaults.BatchType) & " "
        End If

        _invoiceTable = New DataTable()
        _invoiceTable.Columns.Add("", GetType(Integer))
        _invoiceTable.Columns.Add("", GetType(String))
        _invoiceTable.Columns.Add("", GetType(String))
        _invoiceTable.Columns.Add("", GetType(String))
        _invoiceTable.Columns.Add("", GetType(Double))
        _invoiceTable.Columns.Add("", GetType(Double))
        _invoiceTable.Columns.Add("", GetType(Double))
        _invoiceTable.Columns.Add("", GetType(Date))

        ' The connection is opened only when it is Closed, and this method leaves it open
        ' afterwards.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        recordCount = 0
        ' recordCount goes up once per Read, so it equals the number of rows read. For example,
        ' three rows give a count of 3.
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                _invoiceTable.Rows.Add(New Object() { _
                    DatabaseModule.Reader(""), _
                    DatabaseModule.Reader(""), _
                    DatabaseModule.Reader(""), _
                    DatabaseModule.Reader(""), _
                    DatabaseModule.Reader(""), _
                    DatabaseModule.Reader(""), _
                    DatabaseModule.Reader(""), _
                    DatabaseModule.Reader("")})
            End If
            recordCount += 1
        End While
        Finally
        ' Finally closes the reader and disposes the command even when Rows.Add throws, for
        ' example when a value cannot be converted to its column's type.
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try

        ' The search text is cleared only after it has been built into the query above.
        txtSearch.Text = ""
        txtSearch.Focus()
        lblRecordCount.Text = "" & CStr(recordCount) & ""
        ' Places lblInfo 5 pixels past the right edge of lblRecordCount. This must come after the
        ' count text is set, because that text changes the label's width.
        lblInfo.Left = lblRecordCount.Left + lblRecordCount.Width + 5
        tlInvoiceList.OptionsBehavior.Editable = False
        btnEdit.Enabled = True
        btnEdit.Enabled = True
        btnDelete.Enabled = True

        Return _invoiceTable
    End Function
End Class
