' Loads the default product's invoices for the DatabaseModule start-to-end time window into a new
' ten-column table, then resets the surrounding list controls. The query text is built in the
' shared DatabaseModule.SqlText and run over the shared OleDb connection, and the shared Command
' and Reader are overwritten on each call. Rows are copied into _invoiceTable, which is both kept
' in the field and returned.
#Region "Imports"

Imports System.Data.SqlClient
Imports Support
#End Region
Partial Public Class frmInvoiceMain
	Inherits System.Windows.Forms.Form

#Region "Fields"
#End Region

#Region "Invoice Table"
	Private Function BuildInvoiceTable(Optional ByVal mode As Byte = 0) As DataTable
		DatabaseModule.SqlText = StringTable2.GetString(136343)
		Dim b As Long
		' Each mode appends the product and date filter but ends with a different closing clause.
		' Any other mode leaves only the base query text.
		Select Case mode
			Case 0
				DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(105727) & RecordStore.Defaults.ProductCode.ToString() & StringTable2.GetString(33667) & FormatSqlDate(DatabaseModule.StartTime) & StringTable2.GetString(29784) & FormatSqlDate(DatabaseModule.EndTime) & StringTable2.GetString(29799)
			Case 1
				DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(105727) & RecordStore.Defaults.ProductCode.ToString() & StringTable2.GetString(33667) & FormatSqlDate(DatabaseModule.StartTime) & StringTable2.GetString(29784) & FormatSqlDate(DatabaseModule.EndTime) & StringTable2.GetString(137617)
		End Select

		' A new table replaces the previous one on every call, so the columns are rebuilt each
		' time.
		_invoiceTable = New DataTable()
		_invoiceTable.Columns.Add(StringTable2.GetString(27322), GetType(Integer))
		_invoiceTable.Columns.Add(StringTable2.GetString(27341), GetType(Integer))
		_invoiceTable.Columns.Add(StringTable2.GetString(17092), GetType(String))
		_invoiceTable.Columns.Add(StringTable2.GetString(17178), GetType(Date))
		_invoiceTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
		_invoiceTable.Columns.Add(StringTable2.GetString(32563), GetType(String))
		_invoiceTable.Columns.Add(StringTable2.GetString(32635), GetType(String))
		_invoiceTable.Columns.Add(StringTable2.GetString(134567), GetType(Double))
		_invoiceTable.Columns.Add(StringTable2.GetString(32714), GetType(Double))
		_invoiceTable.Columns.Add(StringTable2.GetString(27584), GetType(Double))

		' The connection is opened only when its state matches the stored value, and is otherwise
		' used as it stands.
		If CInt(DatabaseModule.Connection.State) = ResourceReader.ReadInt32(77384) Then DatabaseModule.Connection.Open()
		DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
		DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
		Try
		' b counts the rows read, growing by a fixed step on each pass.
		b = ResourceReader.ReadInt32(77388)
		Do While DatabaseModule.Reader.Read()
			If DatabaseModule.Reader.HasRows Then
				_invoiceTable.Rows.Add(New Object() {DatabaseModule.Reader(StringTable2.GetString(27322)), DatabaseModule.Reader(StringTable2.GetString(27341)), DatabaseModule.Reader(StringTable2.GetString(17092)), DatabaseModule.Reader(StringTable2.GetString(17178)), DatabaseModule.Reader(StringTable2.GetString(27406)), DatabaseModule.Reader(StringTable2.GetString(32563)), DatabaseModule.Reader(StringTable2.GetString(32635)), DatabaseModule.Reader(StringTable2.GetString(134567)), DatabaseModule.Reader(StringTable2.GetString(32714)), DatabaseModule.Reader(StringTable2.GetString(27584))})
			End If
			b = b + ResourceReader.ReadInt32(77436)
		Loop
		Finally
		' The reader and command are released even if copying a row throws, but the connection
		' stays open.
		DatabaseModule.Reader.Close()
		DatabaseModule.Command.Dispose()
		End Try

		txtSearch.Text = ""
		txtSearch.Focus()
		lblRecordCount.Text = StringTable2.GetString(29531) & b & StringTable2.GetString(29550)
		' The link is placed to the right of the record-count label, offset by a fixed gap, so
		' this must follow the label's text update.
		lnkShowAll.Left = lblRecordCount.Left + lblRecordCount.Width + ResourceReader.ReadInt32(77440)
		' These flags are on only when their stored integers are nonzero.
		gvInvoices.OptionsBehavior.Editable = ResourceReader.ReadInt32(77444) <> 0
		btnEdit.Enabled = ResourceReader.ReadInt32(77448) <> 0
		btnDelete.Enabled = ResourceReader.ReadInt32(77452) <> 0
		Return _invoiceTable
	End Function
#End Region

End Class
