Imports System.Data.OleDb
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits Form

    ''' <summary>
    ''' The names under which the save writes the invoice. The program's own invoice tables and
    ''' columns are named only by hidden strings (the window's load reads them through
    ''' StringTable2), so these are the window's names: its header boxes, the names its grid gives
    ''' its columns, and the batch columns the invoice list filters on.
    ''' </summary>
    Private Const InvoiceHeaderColumns As String = "InvoiceNo, InvoiceDate, CustomerName, Address, NetTotal, Discount, VatRate, Vat, RoundOff, GrandTotal, Remarks, BatchType, ParentID"
    Private Shared ReadOnly InvoiceLineColumns As String() = {"SrNo", "ProductName", "Description", "Narration", "MRP", "Price", "TaxCode", "Qty", "Pcs", "DiscPer", "TaxVal", "TaxAmt", "Amount", "hsn", "IsFreeItem"}
    ''' <summary>
    ''' The line values that the window works out in its col_ columns (a line's quantity, price and
    ''' tax are read there and its amount and tax written there, and the totals add up the gross
    ''' values): each is saved from that column under the name it is saved by.
    ''' </summary>
    Private Shared ReadOnly InvoiceLineSources As New Dictionary(Of String, String) From {{"Qty", "col_Qty"}, {"Price", "col_UnitPrice"}, {"TaxVal", "col_TaxPercent"}, {"TaxAmt", "col_TaxAmt"}, {"Amount", "col_GrossValue"}}

    ''' <summary>
    ''' Saves the invoice on the screen: its header from the window's boxes (a new invoice, one
    ''' with no id yet, gets a row and the id it was given; a loaded one has its row rewritten),
    ''' then its lines, one row per grid line, in place of those saved before. The saved message
    ''' and the party list reload follow.
    ''' </summary>
    Private Sub SaveInvoiceClick(ByVal sender As Object, ByVal e As EventArgs) Handles _saveButton.Click
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        Dim header As Object() = {_invoiceIdTextBox.Text, _dateInvoicePicker.DateTime, _customerNameTextBox.Text, _addressTextBox.Text,
                                  Val(_netTotalTextBox.Text), Val(_discountTextBox.Text), Val(_vatRateTextBox.Text), Val(_vatTextBox.Text),
                                  Val(txtRoundOff.Text), Val(_grandTotalTextBox.Text), _remarkTextBox.Text, RecordStore.Defaults.BatchType, 0}
        If _invoiceId = 0 Then
            RunInvoiceSql("INSERT INTO Invoice (" & InvoiceHeaderColumns & ") VALUES (" & String.Join(", ", header.Select(Function(v) "?")) & ")", header)
            Using command As New OleDbCommand("SELECT MAX(InvoiceID) FROM Invoice", DatabaseModule.Connection)
                _invoiceId = CLng(command.ExecuteScalar())
            End Using
        Else
            RunInvoiceSql("UPDATE Invoice SET " & InvoiceHeaderColumns.Replace(",", " = ?,") & " = ? WHERE InvoiceID = ?", header.Concat({CObj(_invoiceId)}).ToArray())
            RunInvoiceSql("DELETE FROM InvoiceDetail WHERE InvoiceID = ?", _invoiceId)
        End If
        ' The line columns that the grid has under these names (or works out in its col_ columns)
        ' are written.
        Dim source As Func(Of String, String) = Function(c) If(InvoiceLineSources.ContainsKey(c), InvoiceLineSources(c), c)
        Dim lineColumns As String() = InvoiceLineColumns.Where(Function(c) _dataGridView.Columns.Contains(source(c))).ToArray()
        Dim lineSql As String = "INSERT INTO InvoiceDetail (InvoiceID" & String.Concat(lineColumns.Select(Function(c) ", " & c)) & ") VALUES (?" & String.Concat(lineColumns.Select(Function(c) ", ?")) & ")"
        For Each row As DataGridViewRow In _dataGridView.Rows
            If row.IsNewRow Then Continue For
            RunInvoiceSql(lineSql, New Object() {_invoiceId}.Concat(lineColumns.Select(Function(c) row.Cells(source(c)).Value)).ToArray())
        Next
        HandleSaveClick(sender, e)
    End Sub

    ''' <summary>
    ''' Runs the statement on the program's connection with the values as its parameters, in order.
    ''' </summary>
    Private Shared Sub RunInvoiceSql(ByVal sql As String, ByVal ParamArray values() As Object)
        Using command As New OleDbCommand(sql, DatabaseModule.Connection)
            For Each value As Object In values
                command.Parameters.AddWithValue("?", If(value, DBNull.Value))
            Next
            command.ExecuteNonQuery()
        End Using
    End Sub
End Class
