Imports DevExpress.XtraEditors
Imports Support

Partial Public Class frmCashToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the query text in DatabaseModule.SqlText, runs it, and copies each returned row's
    ''' eight fields into a new DataTable that is kept in _cashInvoiceTable and returned. With
    ''' LoadData False, the query is filtered by the product id alone.
    ''' </summary>
    Private Function BuildInvoiceTable(Optional ByVal LoadData As Boolean = False, Optional ByVal SaleNo As Long = 0) As DataTable

        DatabaseModule.SqlText = StringTable2.GetString(36533)

        If LoadData Then
            ' The search text is applied only when SaleNo equals the value read here. Any other
            ' SaleNo is placed into the query as a number.
            If SaleNo = ResourceReader.ReadInt32(18192) Then
                ' The text is trimmed and each single quote is doubled so it stays inside a quoted
                ' SQL literal. For example, O'Neil becomes O''Neil.
                Dim searchText As String = Replace(Trim(txtSearch.Text), "'", "''")
                ' The same escaped text is placed twelve times, once after each fixed fragment,
                ' and the product id ends the query.
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(28669) & searchText & _
                    StringTable2.GetString(28728) & searchText & _
                    StringTable2.GetString(28785) & searchText & _
                    StringTable2.GetString(28848) & searchText & _
                    StringTable2.GetString(37719) & searchText & _
                    StringTable2.GetString(37770) & searchText & _
                    StringTable2.GetString(37819) & searchText & _
                    StringTable2.GetString(37880) & searchText & _
                    StringTable2.GetString(37933) & searchText & _
                    StringTable2.GetString(37988) & searchText & _
                    StringTable2.GetString(28909) & searchText & _
                    StringTable2.GetString(28968) & searchText & _
                    StringTable2.GetString(38043) & CStr(RecordStore.Product.Id) & _
                    StringTable2.GetString(38090)
            Else
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(38232) & CStr(SaleNo) & _
                    StringTable2.GetString(38279) & CStr(RecordStore.Product.Id) & _
                    StringTable2.GetString(38090)
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(38322) & CStr(RecordStore.Product.Id) & StringTable2.GetString(38369)
        End If

        ' Each call replaces any earlier table in _cashInvoiceTable.
        _cashInvoiceTable = New DataTable

        ' These column names are the same strings used below as reader field names, so each pair
        ' must stay matched, and the values read must convert to these column types.
        _cashInvoiceTable.Columns.Add(StringTable2.GetString(27322), GetType(Integer))
        _cashInvoiceTable.Columns.Add(StringTable2.GetString(27341), GetType(Integer))
        _cashInvoiceTable.Columns.Add(StringTable2.GetString(17092), GetType(String))
        _cashInvoiceTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
        _cashInvoiceTable.Columns.Add(StringTable2.GetString(17178), GetType(DateTime))
        _cashInvoiceTable.Columns.Add(StringTable2.GetString(27452), GetType(DateTime))
        _cashInvoiceTable.Columns.Add(StringTable2.GetString(17201), GetType(DateTime))
        _cashInvoiceTable.Columns.Add(StringTable2.GetString(27584), GetType(Double))

        ' The connection is opened only when its state equals the value read here; in every other
        ' state it is used as it is.
        If DatabaseModule.Connection.State = ResourceReader.ReadInt32(18340) Then DatabaseModule.Connection.Open()

        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()

        ' c counts loop passes, starting at one value read from ResourceReader and stepping by
        ' another, and feeds the record-count label.
        Dim c As Long = ResourceReader.ReadInt32(18344)
        Try
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                Dim rows As DataRowCollection = _cashInvoiceTable.Rows
                ' Fields are read by name in the table's column order, so the array lines up with
                ' the columns added above.
                Dim row As Object() = {DatabaseModule.Reader(StringTable2.GetString(27322)), _
                                       DatabaseModule.Reader(StringTable2.GetString(27341)), _
                                       DatabaseModule.Reader(StringTable2.GetString(17092)), _
                                       DatabaseModule.Reader(StringTable2.GetString(27406)), _
                                       DatabaseModule.Reader(StringTable2.GetString(17178)), _
                                       DatabaseModule.Reader(StringTable2.GetString(27452)), _
                                       DatabaseModule.Reader(StringTable2.GetString(17201)), _
                                       DatabaseModule.Reader(StringTable2.GetString(27584))}
                rows.Add(row)
            End If
            c += ResourceReader.ReadInt32(18384)
        End While

        Finally
        ' In Finally, the shared reader is closed even when adding a row throws, and the command
        ' is disposed after it.
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try

        ' The box is cleared after the query has used its text, so the next search starts empty.
        txtSearch.Text = ""
        txtSearch.Focus()

        ' The count is shown between two fixed strings.
        lblRecordCount.Text = StringTable2.GetString(29531) & CStr(c) & StringTable2.GetString(29550)

        Return _cashInvoiceTable
    End Function

    Private Sub OnExitClick(sender As Object, e As EventArgs) Handles btnExit.Click
        ' When this form is shown with ShowDialog, setting DialogResult closes it and returns
        ' Cancel to the caller.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub OnFormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
    End Sub
End Class
